Imports System.Drawing.Text

Imports ExcelCreator.Xlsx
Imports ExcelCreator.Shared
Imports ExcelCreator.Data

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '************************************
    '条件、外力　基本設定
    '************************************
    Public Sub SetValue()
        ' Slots 0 to 18 are needed because the wall width tables use indices up to 18.
        ReDim DammyTxt(18)

        ' S業務名称 is assigned as it is. Every numeric value further down goes through Format with a
        ' fixed pattern, so each box shows a set number of decimals rather than the stored
        ' precision.
        TextBox11.Text = S業務名称

        '設計算定、常時・地震の設定
        If 設計Sw = 0 Then
            ' A 設計Sw of 0 selects RadioKyo, and any other value, not just 1, selects RadioGen.
            ' Only the chosen button is set here and the other is never set to False in this
            ' method, so clearing it relies on both buttons sharing a container with automatic
            ' checking.
            RadioKyo.Checked = True
        Else
            RadioGen.Checked = True
        End If

        '係数、防護の設定
        If 係防Sw = 1 Then
            ' This test is on 1, unlike the test on 0 above. So 係防Sw = 1 selects RadioKei, and 0,
            ' 2 or any other value selects RadioBou.
            RadioKei.Checked = True
        Else
            RadioBou.Checked = True
        End If

        'k形式に出力選択時に標準フォルダにKフォルダを作成して出力
        If KeiExtendSw = 1 Then

            ' Only a KeiExtendSw of exactly 1 ticks the box. Both branches assign Checked, so
            ' whatever state the box had before SetValue is overwritten.
            ChkKPtn.Checked = True
        Else
            ChkKPtn.Checked = False
        End If
        
        ' SlitSw is tested against 0, not 1. Any nonzero value, for example 2, ticks CheckSlit.
        If SlitSw = 0 Then
            CheckSlit.Checked = False
        Else
            CheckSlit.Checked = True

        End If

        ' A 函Sw of 0 selects Radio標準函, and every other value selects Radio堤頭函.
        If 函Sw = 0 Then
            Radio標準函.Checked = True
        Else
            Radio堤頭函.Checked = True
        End If

        ' A 堤方Sw of 0 selects RadioPtnA, and any other value selects RadioPtnB.
        If 堤方Sw = 0 Then
            RadioPtnA.Checked = True
        Else
            RadioPtnB.Checked = True
        End If
        ' Zero clears CheckCutTei, and any nonzero 堤頭側底版省略Sw ticks it.
        If 堤頭側底版省略Sw = 0 Then
            CheckCutTei.Checked = False
        Else
            CheckCutTei.Checked = True

        End If

        '******水位*******
        'テキストの桁数
        TxtRWL_H.Text = Format(gWL.RWL(0), "0.000")
        ' RWL index 1 goes to the L box and index 2 to the X box, after index 0 went to the H box.
        ' All water levels use three decimals, so 1.23449 shows as 1.234.
        TxtRWL_L.Text = Format(gWL.RWL(1), "0.000")
        TxtRWL_X.Text = Format(gWL.RWL(2), "0.000")
        TxtXWL.Text = Format(gWL.XWL, "0.000")
        TxtHWL.Text = Format(gWL.HWL, "0.000")
        TxtLWL.Text = Format(gWL.LWL, "0.000")
        ' InsideWL uses the same three-decimal pattern as the other levels.
        TxtInsideWL.Text = Format(gWL.InsideWL, "0.000")

        '水位追加
        TxtKissui.Text = Format(gWL.Kissui, "0.000")

        ' The name is copied unformatted.
        txtXWLName.Text = gWL.XWLName

        '*****単位体積重量設定****** 
        'テキストの桁数
        Dim I, J, K As Integer
        ' Tmp holds the control name built on each pass of the loop below.
        Dim Tmp As String
        ' The boxes are found by name TxtTan1 to TxtTan10 inside GroupBoxTan. TTJ is read from
        ' index 1, and index 0 is not shown.
        For I = 1 To 10
            Tmp = "TxtTan" & I
            ' Controls(Tmp) finds the box by name inside GroupBoxTan only. If no box of that name
            ' exists there, the lookup gives Nothing and setting Text throws. The pattern shows
            ' two decimals, so 20.1 shows as 20.10.
            GroupBoxTan.Controls(Tmp).Text = Format(TTJ(I), "0.00")
        Next I

        ' NDK shares the two-decimal pattern of the TTJ boxes.
        txtNDK.Text = Format(NDK, "0.00")

        ' TekSw 1 and 2 select their own buttons. Any other value falls back to RadioPitch20.
        If TekSw = 1 Then
            RadioPitch25.Checked = True
        ElseIf TekSw = 2 Then
            RadioPitch30.Checked = True
        Else
            RadioPitch20.Checked = True
        End If

        ' Only a MomentVN of exactly 6 selects RadioMDiv6. Every other value shows RadioMDiv8.
        If MomentVN = 6 Then
            RadioMDiv6.Checked = True
        Else
            RadioMDiv8.Checked = True
        End If

        '******コンボボックス******
        Combo上限.SelectedIndex = KMax
        ' Setting SelectedIndex outside -1 to item count minus one throws. KMax and KMin must
        ' therefore fit the items already loaded in Combo上限 and Combo下限. A change of index also
        ' runs any SelectedIndexChanged handler on these combos.
        Combo下限.SelectedIndex = KMin


        '条件、外力　その他の設定
        '最大断面力
        txtSName0.Text = H1Name(0)
        ' H1Name feeds boxes 0 to 3 and also box 8. H2Name and H3Name each feed two boxes in
        ' between.
        txtSName1.Text = H1Name(1)
        txtSName2.Text = H1Name(2)
        txtSName3.Text = H1Name(3)
        txtSName4.Text = H2Name(0)
        txtSName5.Text = H2Name(1)
        txtSName6.Text = H3Name(0)
        txtSName7.Text = H3Name(1)
        ' The last box takes H1Name(4), so the box numbers do not follow the array order: boxes 0
        ' to 3 and 8 all come from H1Name.
        txtSName8.Text = H1Name(4)

        '''マドルモーメント最大断面力　計算位置
        txtMj波の山M.Text = Mj波の山M
        ' These four values go into Text without Format, unlike the numeric fields around them.
        txtMj波の谷M.Text = Mj波の谷M
        TxtMj波の山S.Text = Mj波の山S
        TxtMj波の谷S.Text = Mj波の谷S

        ' A MaruSw of 0 selects RadioMaruSw0, and any other value selects RadioMaruSw1.
        If MaruSw = 0 Then
            RadioMaruSw0.Checked = True
        Else
            RadioMaruSw1.Checked = True
        End If

        ' A value of 2 selects the 2 button. Anything else, not just 3, selects the 3 button.
        If KetaKSw = 2 Then
            RadioKetaK2.Checked = True
        Else
            RadioKetaK3.Checked = True
        End If

        If KetaMSw = 2 Then
            ' KetaMSw follows the same rule as KetaKSw: 2 selects the 2 button and every other
            ' value selects the 3 button.
            RadioKetaM2.Checked = True
        Else
            RadioKetaM3.Checked = True
        End If

        ' DammyRadio is reused for every option group below and is never cleared between groups.
        ' Each switch value must equal a slot filled just above its own line, or a button from an
        ' earlier group gets checked. Slot 0 stays empty until the 底換算 group fills it, and a value
        ' above 5 is outside the array.
        ReDim DammyRadio(5)

        ' Three slots are bound, so 壁換算Sw is expected to be 1, 2 or 3. For example, 壁換算Sw = 2
        ' checks Radio壁換算Sw2.
        DammyRadio(1) = Radio壁換算Sw1      '壁換算に関して選択項目番号は1から
        DammyRadio(2) = Radio壁換算Sw2
        DammyRadio(3) = Radio壁換算Sw3
        ' Groups like this one number their options from 1. Groups that also fill slot 0 number
        ' from 0.
        DammyRadio(壁換算Sw).Checked = True

        ' Slots 1 to 3 are overwritten with this group's buttons. Slots 4 and 5 stay Nothing until
        ' the 四辺Sw group fills them.
        DammyRadio(1) = Radio幅Sw1
        DammyRadio(2) = Radio幅Sw2
        DammyRadio(3) = Radio幅Sw3
        DammyRadio(幅Sw).Checked = True

        ' Same three-slot shape as the two groups before, so 荷重比較SSw = 3 checks Radio荷重比較SSw3.
        DammyRadio(1) = Radio荷重比較SSw1
        DammyRadio(2) = Radio荷重比較SSw2
        DammyRadio(3) = Radio荷重比較SSw3
        DammyRadio(荷重比較SSw).Checked = True

        ' Only slots 1 and 2 are rebound here, so slot 3 still holds Radio荷重比較SSw3 from the
        ' previous group while 波荷重Sw is applied.
        DammyRadio(1) = Radio波荷重Sw1
        DammyRadio(2) = Radio波荷重Sw2
        DammyRadio(波荷重Sw).Checked = True

        ' Two-option group numbered from 1. A ふたSw of 1 checks RadioふたSw1.
        DammyRadio(1) = RadioふたSw1
        DammyRadio(2) = RadioふたSw2
        DammyRadio(ふたSw).Checked = True

        ' Two-option group numbered from 1, applied by λSw.
        DammyRadio(1) = RadioλSw1
        DammyRadio(2) = RadioλSw2
        DammyRadio(λSw).Checked = True

        ' The first group to fill all five slots. From here, slots 4 and 5 hold Radio四辺Sw4 and
        ' Radio四辺Sw5 until later groups replace them.
        DammyRadio(1) = Radio四辺Sw1
        DammyRadio(2) = Radio四辺Sw2
        DammyRadio(3) = Radio四辺Sw3
        DammyRadio(4) = Radio四辺Sw4
        DammyRadio(5) = Radio四辺Sw5
        DammyRadio(四辺Sw).Checked = True

        ' Two-option group. Slots 3 to 5 still hold buttons of the 四辺Sw group.
        DammyRadio(1) = Radio補正Sw1
        DammyRadio(2) = Radio補正Sw2
        DammyRadio(補正Sw).Checked = True

        ' Three-option group numbered from 1, applied by 荷重比較TSw.
        DammyRadio(1) = Radio荷重比較TSw1
        DammyRadio(2) = Radio荷重比較TSw2
        DammyRadio(3) = Radio荷重比較TSw3
        DammyRadio(荷重比較TSw).Checked = True

        ' Four slots are rebound for this group. Slot 5 still holds Radio四辺Sw5.
        DammyRadio(1) = Radio凸TSw1
        DammyRadio(2) = Radio凸TSw2
        DammyRadio(3) = Radio凸TSw3
        DammyRadio(4) = Radio凸TSw4
        DammyRadio(凸TSw).Checked = True

        ' The same four-slot layout as the 凸TSw group, applied by 凸FSw.
        DammyRadio(1) = Radio凸FSw1
        DammyRadio(2) = Radio凸FSw2
        DammyRadio(3) = Radio凸FSw3
        DammyRadio(4) = Radio凸FSw4
        DammyRadio(凸FSw).Checked = True

        ' The first group to bind slot 0, so 底換算Sw = 0 checks Radio底換算Sw0 and 底換算Sw = 1 checks
        ' Radio底換算Sw1.
        DammyRadio(0) = Radio底換算Sw0
        DammyRadio(1) = Radio底換算Sw1
        DammyRadio(底換算Sw).Checked = True

        ' Numbered from 1 again. Slot 0 keeps Radio底換算Sw0 from the group above.
        DammyRadio(1) = Radio摩Sw1
        DammyRadio(2) = Radio摩Sw2
        DammyRadio(摩Sw).Checked = True

        ' Zero-based pair: 摩完底Sw of 0 or 1 picks Radio摩完底Sw0 or Radio摩完底Sw1.
        DammyRadio(0) = Radio摩完底Sw0
        DammyRadio(1) = Radio摩完底Sw1
        DammyRadio(摩完底Sw).Checked = True

        ' Three-option group numbered from 1, applied by FSSw.
        DammyRadio(1) = RadioFSSw1
        DammyRadio(2) = RadioFSSw2
        DammyRadio(3) = RadioFSSw3
        DammyRadio(FSSw).Checked = True

        ' Two-option group numbered from 1, applied by 底配筋順Sw.
        DammyRadio(1) = Radio底配筋順Sw1
        DammyRadio(2) = Radio底配筋順Sw2
        DammyRadio(底配筋順Sw).Checked = True

        ' Zero-based pair applied by FuDSw.
        DammyRadio(0) = RadioFuDSw0
        DammyRadio(1) = RadioFuDSw1
        DammyRadio(FuDSw).Checked = True

        ' Two-option group numbered from 1, applied by NukeKSw.
        DammyRadio(1) = RadioNukeKSw1
        DammyRadio(2) = RadioNukeKSw2
        DammyRadio(NukeKSw).Checked = True

        ' Two-option group numbered from 1, applied by NukeRSw.
        DammyRadio(1) = RadioNukeRSw1
        DammyRadio(2) = RadioNukeRSw2
        DammyRadio(NukeRSw).Checked = True

        ' Zero-based pair applied by NukeL2Sw.
        DammyRadio(0) = RadioNukeL2Sw0
        DammyRadio(1) = RadioNukeL2Sw1
        DammyRadio(NukeL2Sw).Checked = True

        ' Two-option group numbered from 1, applied by 側MSw.
        DammyRadio(1) = Radio側MSw1
        DammyRadio(2) = Radio側MSw2
        DammyRadio(側MSw).Checked = True

        ' Zero-based pair applied by 内部水圧Sw.
        DammyRadio(0) = Radio内部水圧Sw0
        DammyRadio(1) = Radio内部水圧Sw1
        DammyRadio(内部水圧Sw).Checked = True

        ' Zero-based group of three, so LySelSw runs from 0 to 2. For example, 2 checks
        ' RadioLySelSw2.
        DammyRadio(0) = RadioLySelSw0
        DammyRadio(1) = RadioLySelSw1
        DammyRadio(2) = RadioLySelSw2
        DammyRadio(LySelSw).Checked = True

        ' Only element 2 of each LySel array drives these combos.
        ComboLy1_8.SelectedIndex = LySelNum1(2)
        ' Like the combo above, the value must be a valid index for the items in ComboLy1_8Y, or
        ' the assignment throws.
        ComboLy1_8Y.SelectedIndex = LySelNum1Y(2)
        ComboLyA_H.SelectedIndex = LySelNumA(2)

        ' Zero-based pair applied by NukeWLXYSw.
        DammyRadio(0) = RadioNukeWLXYSw0
        DammyRadio(1) = RadioNukeWLXYSw1
        DammyRadio(NukeWLXYSw).Checked = True

        '289 2011/7/7
        ComboBox27.SelectedIndex = NukeWSelNumA(1)
        ' Unlike the LySel combos, which read element 2, these two combos read element 1 of their
        ' arrays.
        ComboBox4.SelectedIndex = NukeWSelNum1(1)
        '荷重比較Wのｘ平均を有効
        If NukeWLxAveSw = 0 Then
            ' A NukeWLxAveSw of 0 clears the box, and any nonzero value ticks it.
            CheckNukeWLxAveSw.Checked = False
        Else
            CheckNukeWLxAveSw.Checked = True
        End If
       

        'H3ｘx(CellNum)のチェックボックスに　（TxtH3ｘ）に同じcellnumの断面力計算値を入れる
        '通常のチェックボックス取得処理

        'グループボックスから特定のボタンをDammyCheck()の配列に格納する
        ReDim DammyCheck(19)

        ' ButName2 holds the name built for each of the twenty H3 check boxes.
        Dim ButName2 As String
        Dim Cnt1 As Integer
        ' Each box is found by name in GroupBoxH3. If a box named CheckH3Sw0 to CheckH3Sw19 is
        ' missing, the lookup gives Nothing and setting Checked on it throws.
        For Cnt1 = 0 To 19
            ButName2 = "CheckH3Sw" & Cnt1
            ' CType also requires the named control to be a CheckBox. A control of another type
            ' with the same name makes the cast throw.
            DammyCheck(Cnt1) = CType(GroupBoxH3.Controls(ButName2), CheckBox)
        Next Cnt1
        ' Bit n of H3Sw drives check box n, so H3Sw = 5 checks boxes 0 and 2 and clears the rest.
        ' Only bits 0 to 19 are read, and higher bits are ignored.
        For Cnt1 = 0 To 19
            'H3Swがint4で1 2 4 8 16 32 64...のため、ビットを立てる
            If (H3Sw And 2 ^ Cnt1) > 0 Then
                ' The ^ operator yields a Double, which is turned back into an integer for the
                ' And. For Cnt1 = 3 the mask is 8, so H3Sw = 12 gives 8 > 0 and checks box 3.
                DammyCheck(Cnt1).Checked = True
            Else
                DammyCheck(Cnt1).Checked = False
            End If
        Next Cnt1
        ' DammyRadio is back in use after the check boxes. Slots 1 and 2 are rebound and ZoSw is
        ' numbered from 1.
        DammyRadio(1) = RadioZoSw1
        DammyRadio(2) = RadioZoSw2
        DammyRadio(ZoSw).Checked = True

        ' Two-option group numbered from 1, applied by MojiSw.
        DammyRadio(1) = RadioMojiSw1
        DammyRadio(2) = RadioMojiSw2
        DammyRadio(MojiSw).Checked = True

        ' Zero-based pair applied by YokoSw.
        DammyRadio(0) = RadioYokoSw0
        DammyRadio(1) = RadioYokoSw1
        DammyRadio(YokoSw).Checked = True

        ' Zero-based pair applied by TeiZuSw.
        DammyRadio(0) = RadioTeiZuSw0
        DammyRadio(1) = RadioTeiZuSw1
        DammyRadio(TeiZuSw).Checked = True

        ' Column 0 of Extra自重改 goes to the lettered boxes A to H. Column 1 goes to the numbered
        ' boxes 1 to 8.
        TxtExtraA.Text = Format(Extra自重改(0, 0), "0.000")               '底
        TxtExtraB.Text = Format(Extra自重改(1, 0), "0.000")
        TxtExtraC.Text = Format(Extra自重改(2, 0), "0.000")
        TxtExtraD.Text = Format(Extra自重改(3, 0), "0.000")
        TxtExtraE.Text = Format(Extra自重改(4, 0), "0.000")
        TxtExtraF.Text = Format(Extra自重改(5, 0), "0.000")
        TxtExtraG.Text = Format(Extra自重改(6, 0), "0.000")
        TxtExtraH.Text = Format(Extra自重改(7, 0), "0.000")
        TxtExtra1.Text = Format(Extra自重改(0, 1), "0.000")               '底
        ' The box number is the row index plus one, so Extra自重改(1, 1) lands in TxtExtra2 and
        ' Extra自重改(7, 1) lands in TxtExtra8.
        TxtExtra2.Text = Format(Extra自重改(1, 1), "0.000")
        TxtExtra3.Text = Format(Extra自重改(2, 1), "0.000")
        TxtExtra4.Text = Format(Extra自重改(3, 1), "0.000")
        TxtExtra5.Text = Format(Extra自重改(4, 1), "0.000")
        TxtExtra6.Text = Format(Extra自重改(5, 1), "0.000")
        TxtExtra7.Text = Format(Extra自重改(6, 1), "0.000")
        TxtExtra8.Text = Format(Extra自重改(7, 1), "0.000")

        ' A SyoGekiSw of 0 clears the box, and any nonzero value ticks it.
        If HensuVer2.SyoGekiSw = 0 Then
            ChkSyoGekiSw.Checked = False
        Else
            ChkSyoGekiSw.Checked = True
        End If

        ' SyogekiTankiSw uses the same zero test as SyoGekiSw above.
        If HensuVer2.SyogekiTankiSw = 0 Then
            ChkSyogekiTankiSw.Checked = False
        Else
            ChkSyogekiTankiSw.Checked = True
        End If
        ' SyogekiP is read at indices 1 and 2 only, which map to boxes P1 and P2.
        TxtSyogekiP1.Text = Format(HensuVer2.SyogekiP(1), "0.000")
        TxtSyogekiP2.Text = Format(HensuVer2.SyogekiP(2), "0.000")

        '******************************************
        '                 浮力の揚圧力の低減率        
        '*******************************************
        TxtKOK1.Text = Format(gKOK(1), "0.0")
        ' Together with gKOK(1), this box uses one decimal, while gKOK(3) and gKOK(4) use two. So
        ' 0.74 shows as 0.7 here but as 0.74 below. Index 0 is not shown.
        TxtKOK2.Text = Format(gKOK(2), "0.0")
        TxtKOK3.Text = Format(gKOK(3), "0.00")
        TxtKOK4.Text = Format(gKOK(4), "0.00")


        ' Two-option group numbered from 1, applied by 据付Sw.
        DammyRadio(1) = Radio据付Sw1
        DammyRadio(2) = Radio据付Sw2
        DammyRadio(据付Sw).Checked = True

        ' Two-option group numbered from 1, applied by 静Sw.
        DammyRadio(1) = Radio静Sw1
        DammyRadio(2) = Radio静Sw2
        DammyRadio(静Sw).Checked = True

        '0828　追加
        txtFyk.Text = Format(Fyk, "0.0")
        ' Fuk and FCK share the one-decimal pattern of Fyk.
        txtFuk.Text = Format(Fuk, "0.0")
        txtFck.Text = Format(FCK, "0.0")

        ' The Wk values keep four decimals, so 0.00012 shows as 0.0001.
        txtWkSoto.Text = Format(WkSoto, "0.0000")
        txtWkUti.Text = Format(WkUti, "0.0000")

        ' Values under 1E-9 are shown with one decimal, so zero shows as 0.0. Larger values keep
        ' five decimals, so 0.00035 stays readable.
        If EφS(0) < 0.000000001 Then
            txtEΦS0.Text = Format(EφS(0), "0.0")
        Else
            txtEΦS0.Text = Format(EφS(0), "0.00000")
        End If

        If EφS(1) < 0.000000001 Then
            txtEΦS1.Text = Format(EφS(1), "0.0")
        Else
            txtEΦS1.Text = Format(EφS(1), "0.00000")
        End If


        ' EφT uses the same threshold rule as EφS, so a value below 1E-9 shows with one decimal.
        If EφT(0) < 0.000000001 Then
            txtEΦT0.Text = Format(EφT(0), "0.0")
        Else
            txtEΦT0.Text = Format(EφT(0), "0.00000")
        End If

        If EφT(1) < 0.000000001 Then
            txtEΦT1.Text = Format(EφT(1), "0.0")
        Else
            txtEΦT1.Text = Format(EφT(1), "0.00000")
        End If


        '0729　"0.00000"から"0.0"
        If EφF = 0 Then
            ' Unlike EφS and EφT, EφF is tested for exact zero. A tiny value such as 1E-12
            ' therefore takes the five-decimal branch and shows as 0.00000.
            txtEΦF.Text = Format(EφF, "0.0")
        Else
            txtEΦF.Text = Format(EφF, "0.00000")
        End If


        ' EφK uses the exact-zero test of EφF, not the 1E-9 threshold.
        If EφK = 0 Then
            txtEΦK.Text = Format(EφK, "0.0")
        Else
            txtEΦK.Text = Format(EφK, "0.00000")
        End If

        ' Es and Ec show one decimal.
        txtEs.Text = Format(Es, "0.0")
        txtEc.Text = Format(Ec, "0.0")


        ' Zero-based group of three, so 米Sw runs from 0 to 2.
        DammyRadio(0) = Radio米Sw0
        DammyRadio(1) = Radio米Sw1
        DammyRadio(2) = Radio米Sw2
        DammyRadio(米Sw).Checked = True

        ' ZseSeigenti and both NewK2 entries use one decimal.
        TxtZseSeigenti.Text = Format(ZseSeigenti, "0.0")
        TxtNewK2_0.Text = Format(NewK2(0), "0.0")
        TxtNewK2_1.Text = Format(NewK2(1), "0.0")

        ' Two-option group numbered from 1, applied by CSw.
        DammyRadio(1) = RadioCSw1
        DammyRadio(2) = RadioCSw2
        DammyRadio(CSw).Checked = True


        '埋戻し土砂の荷重係数
        DammyRadio(1) = Radio交Sw1
        ' Only slots 1 and 2 are rebound, so 交Sw is expected to be 1 or 2.
        DammyRadio(2) = Radio交Sw2
        DammyRadio(交Sw).Checked = True


        ' Three slots numbered from 1. The index comes from φSw.
        DammyRadio(1) = RadioΦSw1
        DammyRadio(2) = RadioΦSw2
        DammyRadio(3) = RadioΦSw3
        DammyRadio(φSw).Checked = True


        '408 2012/10/17
        DammyRadio(1) = Radio鉄Sw1
        ' Two-option group numbered from 1, applied by 鉄Sw.
        DammyRadio(2) = Radio鉄Sw2
        DammyRadio(鉄Sw).Checked = True


        ' Zero-based pair applied by K2Sw.
        DammyRadio(0) = RadioK2Sw0
        DammyRadio(1) = RadioK2Sw1
        DammyRadio(K2Sw).Checked = True

        ' K2Value shows two decimals.
        TxtK2Value.Text = Format(K2Value, "0.00")

        ' Zero-based pair applied by HDSw.
        DammyRadio(0) = RadioHDSw0
        DammyRadio(1) = RadioHDSw1
        DammyRadio(HDSw).Checked = True

        ' Zero-based pair applied by HD_HSw.
        DammyRadio(0) = RadioHD_HSw0
        DammyRadio(1) = RadioHD_HSw1
        DammyRadio(HD_HSw).Checked = True

        ' Zero-based pair applied by 底永続検討Sw.
        DammyRadio(0) = Radio底永続検討Sw0
        DammyRadio(1) = Radio底永続検討Sw1
        DammyRadio(底永続検討Sw).Checked = True

        ' Zero-based group of three applied by MHoseiSw.
        DammyRadio(0) = RadioMHoseiSw0
        DammyRadio(1) = RadioMHoseiSw1
        DammyRadio(2) = RadioMHoseiSw2
        DammyRadio(MHoseiSw).Checked = True

        ' Zero-based group of three applied by せん断Sw.
        DammyRadio(0) = Radioせん断Sw0
        DammyRadio(1) = Radioせん断Sw1
        DammyRadio(2) = Radioせん断Sw2
        DammyRadio(せん断Sw).Checked = True

        '288 2011/6/27
        txtKJotan.Text = Format(gKJotan, "0.000")
        ' gYJotan and gKKatan use the same three-decimal pattern as gKJotan.
        txtYJotan.Text = Format(gYJotan, "0.000")
        txtKKatan.Text = Format(gKKatan, "0.000")

        ' Each gAtu field has its own box, all shown with three decimals.
        txtMae.Text = Format(gAtu.Mae, "0.000")
        txtKou.Text = Format(gAtu.Kou, "0.000")
        TxtSoku.Text = Format(gAtu.Soku, "0.000")
        txtKaku.Text = Format(gAtu.Kaku, "0.000")
        txtHanti.Text = Format(gAtu.Hanti, "0.000")
        txtFuta.Text = Format(gAtu.Futa, "0.000")
        txtSuna.Text = Format(gAtu.Suna, "0.000")
        txtBallast1.Text = Format(gAtu.Ballast1, "0.000")
        txtBallast2.Text = Format(gAtu.Ballast2, "0.000")
        txtTei.Text = Format(gAtu.Tei, "0.000")
        txtMat.Text = Format(gAtu.Mat, "0.000")

        ' Only some gAtu members have a Y counterpart, and each one fills a box whose name ends in
        ' Y.
        txtKouY.Text = Format(gAtu.KouY, "0.000")
        txtKakuY.Text = Format(gAtu.KakuY, "0.000")
        txtFutaY.Text = Format(gAtu.FutaY, "0.000")
        txtSunaY.Text = Format(gAtu.SunaY, "0.000")
        txtBallast1Y.Text = Format(gAtu.Ballast1Y, "0.000")
        txtBallast2Y.Text = Format(gAtu.Ballast2Y, "0.000")

        ' Only row 0 of FuHaba is read. Its columns 0 and 1 go to boxes 0 and 1.
        txtFuHaba0.Text = Format(gAtu.FuHaba(0, 0), "0.000")
        txtFuHaba1.Text = Format(gAtu.FuHaba(0, 1), "0.000")

        ' FuSen, FuTuke and FuHanti follow the FuHaba layout: row 0, columns 0 and 1.
        txtFuSen0.Text = Format(gAtu.FuSen(0, 0), "0.000")
        txtFuSen1.Text = Format(gAtu.FuSen(0, 1), "0.000")
        txtFuTuke0.Text = Format(gAtu.FuTuke(0, 0), "0.000")
        txtFuTuke1.Text = Format(gAtu.FuTuke(0, 1), "0.000")
        txtFuHanti0.Text = Format(gAtu.FuHanti(0, 0), "0.000")
        txtFuHanti1.Text = Format(gAtu.FuHanti(0, 1), "0.000")

        ' RNum1 and RNumA count from 1, but the combo index counts from 0. For example, RNum1 = 1
        ' selects the first item.
        ComboRN1.SelectedIndex = (RNum1 - 1)
        ' An RNumA of 0 gives SelectedIndex -1, which leaves the combo with nothing selected. A
        ' value above the item count throws.
        ComboRNA.SelectedIndex = (RNumA - 1)

        '******************************************
        '               レベル        
        '*******************************************
        '***配列に格納するバージョン***

        DammyTxt(0) = TxtRSzA1
        ' DammyTxt was resized to 19 slots at the top. The loops here use only slots 0 to 7 and
        ' leave 8 to 18 as Nothing.
        DammyTxt(1) = TxtRSzA2
        DammyTxt(2) = TxtRSzA3
        DammyTxt(3) = TxtRSzA4
        DammyTxt(4) = TxtRSzA5
        DammyTxt(5) = TxtRSzA6
        DammyTxt(6) = TxtRSzA7
        DammyTxt(7) = TxtRSzA8

        ' The box names count from 1 but the array counts from 0, so RSzA(0) goes to TxtRSzA1.
        For I = 0 To 7
            DammyTxt(I).Text = Format(RSzA(I), "0.000")
        Next I

        ' Rebinding the slots only changes which boxes the array points to. The RSzA boxes keep
        ' the text written above.
        DammyTxt(0) = TxtRSz11
        DammyTxt(1) = TxtRSz12
        DammyTxt(2) = TxtRSz13
        DammyTxt(3) = TxtRSz14
        DammyTxt(4) = TxtRSz15
        DammyTxt(5) = TxtRSz16
        DammyTxt(6) = TxtRSz17
        DammyTxt(7) = TxtRSz18

        ' RSz1(3) lands in TxtRSz14, following the same off-by-one naming.
        For I = 0 To 7
            DammyTxt(I).Text = Format(RSz1(I), "0.000")
        Next I

        ' Third reuse of slots 0 to 7, now pointing at the RSz1Y boxes.
        DammyTxt(0) = TxtRSz1Y1
        DammyTxt(1) = TxtRSz1Y2
        DammyTxt(2) = TxtRSz1Y3
        DammyTxt(3) = TxtRSz1Y4
        DammyTxt(4) = TxtRSz1Y5
        DammyTxt(5) = TxtRSz1Y6
        DammyTxt(6) = TxtRSz1Y7
        DammyTxt(7) = TxtRSz1Y8

        ' RSz1Y(0) to RSz1Y(7) fill TxtRSz1Y1 to TxtRSz1Y8.
        For I = 0 To 7
            DammyTxt(I).Text = Format(RSz1Y(I), "0.000")
        Next I


        'かぶり
        Setかぶり()


        '/////////////////////////
        'スリットサイズを指定コマンドパネル
        '/////////////////////////

        TxtSlitH.Text = Format(SlitCom.H, "0.000")
        ' Each SlitCom length shows three decimals.
        TxtSlitKatan.Text = Format(SlitCom.Katan, "0.000")
        TxtUpHariH.Text = Format(SlitCom.UpHariH, "0.000")
        TxtDnHariH.Text = Format(SlitCom.DnHariH, "0.000")
        ' N is shown with no decimals, so a fractional value is rounded for display.
        TxtSlitN.Text = Format(SlitCom.N, "0")
        ' Kankaku(0) goes to TxtSlitKyori and Kankaku(1) to TxtSlitKankaku. Only B(0) is shown.
        TxtSlitKyori.Text = Format(SlitCom.Kankaku(0), "0.000")
        TxtSlitB.Text = Format(SlitCom.B(0), "0.000")
        TxtSlitKankaku.Text = Format(SlitCom.Kankaku(1), "0.000")


        'グリッドにセットする為のメソッドを呼ぶ
        Set_Grid_Slit(AeC_GRID1)

        '******************************************
        '               係数表      
        '*******************************************
        '***配列に格納するバージョン***
         
        DammyTxtGai(0) = TxtYoPHyoGai0
        ' DammyTxtGai and DammyTxtNai are not resized in this method. Slots 3, 7 and 11 are left
        ' as they were before SetValue ran.
        DammyTxtGai(1) = TxtYoPHyoGai1
        DammyTxtGai(2) = TxtYoPHyoGai2
        DammyTxtGai(4) = TxtYoPHyoGai4
        DammyTxtGai(5) = TxtYoPHyoGai5
        DammyTxtGai(6) = TxtYoPHyoGai6
        DammyTxtGai(8) = TxtYoPHyoGai8
        DammyTxtGai(9) = TxtYoPHyoGai9
        DammyTxtGai(10) = TxtYoPHyoGai10
        DammyTxtGai(12) = TxtYoPHyoGai12
        DammyTxtGai(13) = TxtYoPHyoGai13
        DammyTxtGai(14) = TxtYoPHyoGai14

        ' The Nai boxes use the same slot numbers as the Gai boxes, so one index writes a matching
        ' pair.
        DammyTxtNai(0) = TxtYoPHyoNai0
        DammyTxtNai(1) = TxtYoPHyoNai1
        DammyTxtNai(2) = TxtYoPHyoNai2
        DammyTxtNai(4) = TxtYoPHyoNai4
        DammyTxtNai(5) = TxtYoPHyoNai5
        DammyTxtNai(6) = TxtYoPHyoNai6
        DammyTxtNai(8) = TxtYoPHyoNai8
        DammyTxtNai(9) = TxtYoPHyoNai9
        DammyTxtNai(10) = TxtYoPHyoNai10
        DammyTxtNai(12) = TxtYoPHyoNai12
        DammyTxtNai(13) = TxtYoPHyoNai13
        DammyTxtNai(14) = TxtYoPHyoNai14

        ' Slots 3, 7 and 11 have no text box in this table, so every index with I Mod 4 = 3 is
        ' skipped. Of the 15 indices, 12 boxes get values.
        For I = 0 To 14
            If I Mod 4 = 3 Then
                '何もしない
            Else
                ' Column 0 of gYoP and gYoP2 fills the Hyo boxes. Column 1 fills the Tei boxes in
                ' the next loop.
                DammyTxtGai(I).Text = Format(gYoP(I, 0), "0.000")
                DammyTxtNai(I).Text = Format(gYoP2(I, 0), "0.000")
            End If

        Next I

        ' Rebinding to the Tei boxes leaves the Hyo boxes with the text just written.
        DammyTxtGai(0) = TxtYoPTeiGai0
        DammyTxtGai(1) = TxtYoPTeiGai1
        DammyTxtGai(2) = TxtYoPTeiGai2
        DammyTxtGai(4) = TxtYoPTeiGai4
        DammyTxtGai(5) = TxtYoPTeiGai5
        DammyTxtGai(6) = TxtYoPTeiGai6
        DammyTxtGai(8) = TxtYoPTeiGai8
        DammyTxtGai(9) = TxtYoPTeiGai9
        DammyTxtGai(10) = TxtYoPTeiGai10
        DammyTxtGai(12) = TxtYoPTeiGai12
        DammyTxtGai(13) = TxtYoPTeiGai13
        DammyTxtGai(14) = TxtYoPTeiGai14

        DammyTxtNai(0) = TxtYoPTeiNai0
        DammyTxtNai(1) = TxtYoPTeiNai1
        DammyTxtNai(2) = TxtYoPTeiNai2
        DammyTxtNai(4) = TxtYoPTeiNai4
        DammyTxtNai(5) = TxtYoPTeiNai5
        DammyTxtNai(6) = TxtYoPTeiNai6
        DammyTxtNai(8) = TxtYoPTeiNai8
        DammyTxtNai(9) = TxtYoPTeiNai9
        DammyTxtNai(10) = TxtYoPTeiNai10
        DammyTxtNai(12) = TxtYoPTeiNai12
        DammyTxtNai(13) = TxtYoPTeiNai13
        DammyTxtNai(14) = TxtYoPTeiNai14

        For I = 0 To 14
            If I Mod 4 = 3 Then
                '何もしない
            Else
                ' For I = 5, gYoP(5, 1) goes to TxtYoPTeiGai5 and gYoP2(5, 1) to TxtYoPTeiNai5.
                DammyTxtGai(I).Text = Format(gYoP(I, 1), "0.000")
                DammyTxtNai(I).Text = Format(gYoP2(I, 1), "0.000")
            End If
        Next I


        ' Zero-based pair applied by YoSw.
        DammyRadio(0) = RadioYoSw0
        DammyRadio(1) = RadioYoSw1
        DammyRadio(YoSw).Checked = True

        ' Only a YoDaiSw of exactly 1 ticks the box. Zero and every other value clear it.
        If YoDaiSw = 1 Then
            CheckYoDaiSw.Checked = True
        Else
            CheckYoDaiSw.Checked = False
        End If


        '＊＊崩壊土圧で土の荷重状態＊＊
        Dim DammyTxt3(2, 1, 2) As TextBox

        ' The digits in each box name give its indices in order (I, K, J), so TxtYKU102 sits at
        ' (1, 0, 2). The third index 0 is never bound, which is why the loops run J from 1.
        DammyTxt3(0, 0, 1) = TxtYKU001 : DammyTxt3(0, 0, 2) = TxtYKU002
        DammyTxt3(1, 0, 1) = TxtYKU101 : DammyTxt3(1, 0, 2) = TxtYKU102
        DammyTxt3(2, 0, 1) = TxtYKU201 : DammyTxt3(2, 0, 2) = TxtYKU202

        DammyTxt3(0, 1, 1) = TxtYKU011 : DammyTxt3(0, 1, 2) = TxtYKU012
        DammyTxt3(1, 1, 1) = TxtYKU111 : DammyTxt3(1, 1, 2) = TxtYKU112
        DammyTxt3(2, 1, 1) = TxtYKU211 : DammyTxt3(2, 1, 2) = TxtYKU212

        For I = 0 To 2
            For K = 0 To 1
                For J = 1 To 2
                    ' For example, YoKei1(2, 1, 1) is written to TxtYKU211.
                    DammyTxt3(I, K, J).Text = Format(YoKei1(I, K, J), "0.000")
                Next J
            Next K
        Next I

        '2010/08/25
        DammyTxt3(0, 0, 1) = TxtYKR001 : DammyTxt3(0, 0, 2) = TxtYKR002
        ' The same local array is rebound to the YKR boxes. The YKU boxes keep their values.
        DammyTxt3(1, 0, 1) = TxtYKR101 : DammyTxt3(1, 0, 2) = TxtYKR102
        DammyTxt3(2, 0, 1) = TxtYKR201 : DammyTxt3(2, 0, 2) = TxtYKR202
        DammyTxt3(0, 1, 1) = TxtYKR011 : DammyTxt3(0, 1, 2) = TxtYKR012
        DammyTxt3(1, 1, 1) = TxtYKR111 : DammyTxt3(1, 1, 2) = TxtYKR112
        DammyTxt3(2, 1, 1) = TxtYKR211 : DammyTxt3(2, 1, 2) = TxtYKR212

        For I = 0 To 2
            For K = 0 To 1
                For J = 1 To 2
                    ' YoKei2 fills the YKR boxes with the same index order, so YoKei2(0, 1, 2)
                    ' lands in TxtYKR012.
                    DammyTxt3(I, K, J).Text = Format(YoKei2(I, K, J), "0.000")
                Next J
            Next K
        Next I

        '******************************************
        '                 壁幅      
        '*******************************************
            '***配列に格納するバージョン***
        DammyTxtGai(0) = TxtHanBHyoGai0
        ' Slots run to 18 here, so DammyTxtGai and DammyTxtNai must hold at least 19 slots. Slots
        ' 3, 7, 11 and 15 are not rebound.
        DammyTxtGai(1) = TxtHanBHyoGai1
        DammyTxtGai(2) = TxtHanBHyoGai2
        DammyTxtGai(4) = TxtHanBHyoGai4
        DammyTxtGai(5) = TxtHanBHyoGai5
        DammyTxtGai(6) = TxtHanBHyoGai6
        DammyTxtGai(8) = TxtHanBHyoGai8
        DammyTxtGai(9) = TxtHanBHyoGai9
        DammyTxtGai(10) = TxtHanBHyoGai10
        DammyTxtGai(12) = TxtHanBHyoGai12
        DammyTxtGai(13) = TxtHanBHyoGai13
        DammyTxtGai(14) = TxtHanBHyoGai14
        DammyTxtGai(16) = TxtHanBHyoGai16
        DammyTxtGai(17) = TxtHanBHyoGai17
        DammyTxtGai(18) = TxtHanBHyoGai18

        ' These inner boxes pair with the outer boxes above, slot for slot.
        DammyTxtNai(0) = TxtHanBHyoNai0
        DammyTxtNai(1) = TxtHanBHyoNai1
        DammyTxtNai(2) = TxtHanBHyoNai2
        DammyTxtNai(4) = TxtHanBHyoNai4
        DammyTxtNai(5) = TxtHanBHyoNai5
        DammyTxtNai(6) = TxtHanBHyoNai6
        DammyTxtNai(8) = TxtHanBHyoNai8
        DammyTxtNai(9) = TxtHanBHyoNai9
        DammyTxtNai(10) = TxtHanBHyoNai10
        DammyTxtNai(12) = TxtHanBHyoNai12
        DammyTxtNai(13) = TxtHanBHyoNai13
        DammyTxtNai(14) = TxtHanBHyoNai14
        DammyTxtNai(16) = TxtHanBHyoNai16
        DammyTxtNai(17) = TxtHanBHyoNai17
        DammyTxtNai(18) = TxtHanBHyoNai18

        ' This ReDim sets every slot back to Nothing, so only the indices filled below hold boxes.
        ReDim DammyTxt(18)
        DammyTxt(0) = TxtHanBHyoHaba0
        DammyTxt(1) = TxtHanBHyoHaba1
        DammyTxt(2) = TxtHanBHyoHaba2
        DammyTxt(4) = TxtHanBHyoHaba4
        DammyTxt(5) = TxtHanBHyoHaba5
        DammyTxt(6) = TxtHanBHyoHaba6
        DammyTxt(8) = TxtHanBHyoHaba8
        DammyTxt(9) = TxtHanBHyoHaba9
        DammyTxt(10) = TxtHanBHyoHaba10
        DammyTxt(12) = TxtHanBHyoHaba12
        DammyTxt(13) = TxtHanBHyoHaba13
        DammyTxt(14) = TxtHanBHyoHaba14
        DammyTxt(16) = TxtHanBHyoHaba16
        DammyTxt(17) = TxtHanBHyoHaba17
        DammyTxt(18) = TxtHanBHyoHaba18

        ' This table is longer, running from 0 to 18. Skipping slots 3, 7, 11 and 15 leaves 15
        ' boxes.
        For I = 0 To 18
            If I Mod 4 = 3 Then
                '何もしない
            Else
                ' When Muki = 1, Max goes to the inner box and Min to the outer box. Any other
                ' value swaps them.
                If gHanB(I, 0).Muki = 1 Then
                    DammyTxtNai(I).Text = Format(gHanB(I, 0).Max, "0.000")
                    DammyTxtGai(I).Text = Format(gHanB(I, 0).Min, "0.000")
                Else
                    DammyTxtNai(I).Text = Format(gHanB(I, 0).Min, "0.000")
                    DammyTxtGai(I).Text = Format(gHanB(I, 0).Max, "0.000")
                End If
                ' Haba is written the same way whatever Muki is. For example, Muki = 1 with Max
                ' 2.5 and Min 1.0 gives Nai 2.500 and Gai 1.000, while Muki = 0 reverses the two.
                DammyTxt(I).Text = Format(gHanB(I, 0).Haba, "0.000")
            End If
        Next I

        '2011/02/08　ピックアップによる追加
        ' DammyTxtは"数、高さなどの表示用テキストボックス　として使用
        '床付位置　影無し水有り
        DammyTxtGai(0) = TxtHanBTeiGai0
        ' The Tei table has the same 15 slots as the Hyo table and is filled from column 1 of
        ' gHanB.
        DammyTxtGai(1) = TxtHanBTeiGai1
        DammyTxtGai(2) = TxtHanBTeiGai2
        DammyTxtGai(4) = TxtHanBTeiGai4
        DammyTxtGai(5) = TxtHanBTeiGai5
        DammyTxtGai(6) = TxtHanBTeiGai6
        DammyTxtGai(8) = TxtHanBTeiGai8
        DammyTxtGai(9) = TxtHanBTeiGai9
        DammyTxtGai(10) = TxtHanBTeiGai10
        DammyTxtGai(12) = TxtHanBTeiGai12
        DammyTxtGai(13) = TxtHanBTeiGai13
        DammyTxtGai(14) = TxtHanBTeiGai14
        DammyTxtGai(16) = TxtHanBTeiGai16
        DammyTxtGai(17) = TxtHanBTeiGai17
        DammyTxtGai(18) = TxtHanBTeiGai18

        ' Slot numbers match the outer Tei boxes above.
        DammyTxtNai(0) = TxtHanBTeiNai0
        DammyTxtNai(1) = TxtHanBTeiNai1
        DammyTxtNai(2) = TxtHanBTeiNai2
        DammyTxtNai(4) = TxtHanBTeiNai4
        DammyTxtNai(5) = TxtHanBTeiNai5
        DammyTxtNai(6) = TxtHanBTeiNai6
        DammyTxtNai(8) = TxtHanBTeiNai8
        DammyTxtNai(9) = TxtHanBTeiNai9
        DammyTxtNai(10) = TxtHanBTeiNai10
        DammyTxtNai(12) = TxtHanBTeiNai12
        DammyTxtNai(13) = TxtHanBTeiNai13
        DammyTxtNai(14) = TxtHanBTeiNai14
        DammyTxtNai(16) = TxtHanBTeiNai16
        DammyTxtNai(17) = TxtHanBTeiNai17
        DammyTxtNai(18) = TxtHanBTeiNai18


        ' DammyTxt is rebound without a new ReDim, so slots 3, 7, 11 and 15 still hold Nothing
        ' from the earlier ReDim.
        DammyTxt(0) = TxtHanBTeiHaba0
        DammyTxt(1) = TxtHanBTeiHaba1
        DammyTxt(2) = TxtHanBTeiHaba2
        DammyTxt(4) = TxtHanBTeiHaba4
        DammyTxt(5) = TxtHanBTeiHaba5
        DammyTxt(6) = TxtHanBTeiHaba6
        DammyTxt(8) = TxtHanBTeiHaba8
        DammyTxt(9) = TxtHanBTeiHaba9
        DammyTxt(10) = TxtHanBTeiHaba10
        DammyTxt(12) = TxtHanBTeiHaba12
        DammyTxt(13) = TxtHanBTeiHaba13
        DammyTxt(14) = TxtHanBTeiHaba14
        DammyTxt(16) = TxtHanBTeiHaba16
        DammyTxt(17) = TxtHanBTeiHaba17
        DammyTxt(18) = TxtHanBTeiHaba18

        For I = 0 To 18
            If I Mod 4 = 3 Then
                '何もしない
            Else
                ' The same orientation rule as the Hyo loop, applied to column 1 of gHanB.
                If gHanB(I, 1).Muki = 1 Then
                    DammyTxtNai(I).Text = Format(gHanB(I, 1).Max, "0.000")
                    DammyTxtGai(I).Text = Format(gHanB(I, 1).Min, "0.000")


                Else
                    DammyTxtNai(I).Text = Format(gHanB(I, 1).Min, "0.000")
                    DammyTxtGai(I).Text = Format(gHanB(I, 1).Max, "0.000")

                End If

                ' The Tei width boxes take Haba from column 1.
                DammyTxt(I).Text = Format(gHanB(I, 1).Haba, "0.000")
            End If


        Next I

        '******************************************
        '                 天端幅寸法      
        '*******************************************
            '***配列に格納するバージョン***

        '上段
        ' DammyTxtは"数、高さなどの表示用テキストボックス　として使用
        '外
        DammyTxtGai(0) = TxtHanK1_U0
        DammyTxtGai(3) = TxtHanK1_U3
        ' The upper tier reads gHanK column 0 at indices 0, 3 and 4. The lower tier reads that
        ' same column again, so these three values appear in both tiers.
        DammyTxtGai(4) = TxtHanK1_U4

        '内
        DammyTxtNai(0) = TxtHanK1_R0
        DammyTxtNai(3) = TxtHanK1_R3
        DammyTxtNai(4) = TxtHanK1_R4

        '数、高さなどの表示用テキストボックス　として使用
        DammyTxt(0) = TxtHanK1_B0
        ' Slots 1 and 2 of DammyTxt still point at the TxtHanBTeiHaba boxes, so the loop must
        ' leave them alone.
        DammyTxt(3) = TxtHanK1_B3
        DammyTxt(4) = TxtHanK1_B4

        ' Only slots 0, 3 and 4 are bound for the upper tier. Slots 1 and 2 still hold boxes from
        ' the previous table, which is why they are skipped.
        For I = 0 To 4
            If I = 1 Or I = 2 Then
                '何もしない
            Else
                ' The tier tables use the same orientation rule. Muki = 1 puts Min in the outer
                ' box and Max in the inner box.
                If gHanK(I, 0).Muki = 1 Then
                    DammyTxtGai(I).Text = Format(gHanK(I, 0).Min, "0.000")
                    DammyTxtNai(I).Text = Format(gHanK(I, 0).Max, "0.000")
                Else
                    DammyTxtGai(I).Text = Format(gHanK(I, 0).Max, "0.000")
                    DammyTxtNai(I).Text = Format(gHanK(I, 0).Min, "0.000")
                End If

                ' Haba is written regardless of Muki.
                DammyTxt(I).Text = Format(gHanK(I, 0).Haba, "0.000")
            End If
        Next I
        '下段
        ' DammyTxtは"数、高さなどの表示用テキストボックス　として使用
        '外
        DammyTxtGai(0) = TxtHanK2_U00
        ' The lower tier rebinds every slot from 0 to 14, including 1 and 2, which the upper tier
        ' skipped.
        DammyTxtGai(1) = TxtHanK2_U01
        DammyTxtGai(2) = TxtHanK2_U02
        DammyTxtGai(3) = TxtHanK2_U03
        DammyTxtGai(4) = TxtHanK2_U04
        DammyTxtGai(5) = TxtHanK2_U05
        DammyTxtGai(6) = TxtHanK2_U06
        DammyTxtGai(7) = TxtHanK2_U07
        DammyTxtGai(8) = TxtHanK2_U08
        DammyTxtGai(9) = TxtHanK2_U09
        DammyTxtGai(10) = TxtHanK2_U10
        DammyTxtGai(11) = TxtHanK2_U11
        DammyTxtGai(12) = TxtHanK2_U12
        DammyTxtGai(13) = TxtHanK2_U13
        DammyTxtGai(14) = TxtHanK2_U14
        '内
        DammyTxtNai(0) = TxtHanK2_R00
        ' The inner lower-tier boxes pair with the outer ones above by slot.
        DammyTxtNai(1) = TxtHanK2_R01
        DammyTxtNai(2) = TxtHanK2_R02
        DammyTxtNai(3) = TxtHanK2_R03
        DammyTxtNai(4) = TxtHanK2_R04
        DammyTxtNai(5) = TxtHanK2_R05
        DammyTxtNai(6) = TxtHanK2_R06
        DammyTxtNai(7) = TxtHanK2_R07
        DammyTxtNai(8) = TxtHanK2_R08
        DammyTxtNai(9) = TxtHanK2_R09
        DammyTxtNai(10) = TxtHanK2_R10
        DammyTxtNai(11) = TxtHanK2_R11
        DammyTxtNai(12) = TxtHanK2_R12
        DammyTxtNai(13) = TxtHanK2_R13
        DammyTxtNai(14) = TxtHanK2_R14
        ' DammyTxtは"数、高さなどの表示用テキストボックス　として使用
        DammyTxt(0) = TxtHanK2_B00
        ' All 15 width slots are rebound, so no slot still points at an earlier table.
        DammyTxt(1) = TxtHanK2_B01
        DammyTxt(2) = TxtHanK2_B02
        DammyTxt(3) = TxtHanK2_B03
        DammyTxt(4) = TxtHanK2_B04
        DammyTxt(5) = TxtHanK2_B05
        DammyTxt(6) = TxtHanK2_B06
        DammyTxt(7) = TxtHanK2_B07
        DammyTxt(8) = TxtHanK2_B08
        DammyTxt(9) = TxtHanK2_B09
        DammyTxt(10) = TxtHanK2_B10
        DammyTxt(11) = TxtHanK2_B11
        DammyTxt(12) = TxtHanK2_B12
        DammyTxt(13) = TxtHanK2_B13
        DammyTxt(14) = TxtHanK2_B14

        ' The lower tier binds all 15 slots, so no index is skipped. It reads column 0 of gHanK.
        For I = 0 To 14
            ' Because both tiers read column 0, the value written to TxtHanK1_U3 above is written
            ' again to TxtHanK2_U03 when I = 3.
            If gHanK(I, 0).Muki = 1 Then
                DammyTxtGai(I).Text = Format(gHanK(I, 0).Min, "0.000")
                DammyTxtNai(I).Text = Format(gHanK(I, 0).Max, "0.000")
            Else
                DammyTxtGai(I).Text = Format(gHanK(I, 0).Max, "0.000")
                DammyTxtNai(I).Text = Format(gHanK(I, 0).Min, "0.000")
            End If

            ' For each index, the width box shows Haba from the same gHanK entry as the pair
            ' beside it.
            DammyTxt(I).Text = Format(gHanK(I, 0).Haba, "0.000")

        Next I

        '******************************************
        '         天端幅寸法内空スラブ      
        '*******************************************
            '***配列に格納するバージョン***

        ' DammyTxtは"数、高さなどの表示用テキストボックス　として使用

        DammyTxtGai(0) = TxtHanK3_U00
        ' The third tier again binds all 15 slots, replacing the lower-tier boxes in the arrays.
        DammyTxtGai(1) = TxtHanK3_U01
        DammyTxtGai(2) = TxtHanK3_U02
        DammyTxtGai(3) = TxtHanK3_U03
        DammyTxtGai(4) = TxtHanK3_U04
        DammyTxtGai(5) = TxtHanK3_U05
        DammyTxtGai(6) = TxtHanK3_U06
        DammyTxtGai(7) = TxtHanK3_U07
        DammyTxtGai(8) = TxtHanK3_U08
        DammyTxtGai(9) = TxtHanK3_U09
        DammyTxtGai(10) = TxtHanK3_U10
        DammyTxtGai(11) = TxtHanK3_U11
        DammyTxtGai(12) = TxtHanK3_U12
        DammyTxtGai(13) = TxtHanK3_U13
        DammyTxtGai(14) = TxtHanK3_U14

        ' Inner boxes of the third tier, matched by slot to the outer ones.
        DammyTxtNai(0) = TxtHanK3_R00
        DammyTxtNai(1) = TxtHanK3_R01
        DammyTxtNai(2) = TxtHanK3_R02
        DammyTxtNai(3) = TxtHanK3_R03
        DammyTxtNai(4) = TxtHanK3_R04
        DammyTxtNai(5) = TxtHanK3_R05
        DammyTxtNai(6) = TxtHanK3_R06
        DammyTxtNai(7) = TxtHanK3_R07
        DammyTxtNai(8) = TxtHanK3_R08
        DammyTxtNai(9) = TxtHanK3_R09
        DammyTxtNai(10) = TxtHanK3_R10
        DammyTxtNai(11) = TxtHanK3_R11
        DammyTxtNai(12) = TxtHanK3_R12
        DammyTxtNai(13) = TxtHanK3_R13
        DammyTxtNai(14) = TxtHanK3_R14

        ' Width boxes of the third tier.
        DammyTxt(0) = TxtHanK3_B00
        DammyTxt(1) = TxtHanK3_B01
        DammyTxt(2) = TxtHanK3_B02
        DammyTxt(3) = TxtHanK3_B03
        DammyTxt(4) = TxtHanK3_B04
        DammyTxt(5) = TxtHanK3_B05
        DammyTxt(6) = TxtHanK3_B06
        DammyTxt(7) = TxtHanK3_B07
        DammyTxt(8) = TxtHanK3_B08
        DammyTxt(9) = TxtHanK3_B09
        DammyTxt(10) = TxtHanK3_B10
        DammyTxt(11) = TxtHanK3_B11
        DammyTxt(12) = TxtHanK3_B12
        DammyTxt(13) = TxtHanK3_B13
        DammyTxt(14) = TxtHanK3_B14

        ' The inner slab reads column 1 of gHanK. It uses the same 15 slots and the same Muki
        ' rule.
        For I = 0 To 14


            If gHanK(I, 1).Muki = 1 Then
                DammyTxtGai(I).Text = Format(gHanK(I, 1).Min, "0.000")
                DammyTxtNai(I).Text = Format(gHanK(I, 1).Max, "0.000")
            Else
                DammyTxtGai(I).Text = Format(gHanK(I, 1).Max, "0.000")
                DammyTxtNai(I).Text = Format(gHanK(I, 1).Min, "0.000")
            End If

            ' For example, gHanK(4, 1).Haba lands in TxtHanK3_B04.
            DammyTxt(I).Text = Format(gHanK(I, 1).Haba, "0.000")

        Next I

        '******
        Dim DammyCheck3(2, 1) As CheckBox

        ' DammyCheck3 is local. Its indices (I, K) follow the two digits of each box name, so
        ' ChkKeiKento10 sits at (1, 0).
        DammyCheck3(0, 0) = ChkKeiKento00
        DammyCheck3(1, 0) = ChkKeiKento10
        DammyCheck3(2, 0) = ChkKeiKento20
        DammyCheck3(0, 1) = ChkKeiKento01
        DammyCheck3(1, 1) = ChkKeiKento11
        DammyCheck3(2, 1) = ChkKeiKento21


        For I = 0 To 2
            For K = 0 To 1
                ' Only a value of exactly 1 checks the box. Any other value clears it.
                If KeiKento(I, K) = 1 Then
                    DammyCheck3(I, K).Checked = True
                Else
                    DammyCheck3(I, K).Checked = False
                End If
            Next K
        Next I

        '******************************************
        '       　　根固方塊幅      
        '*******************************************


        DammyTxt(0) = TxtCHakou0       'の数　４
        DammyTxt(1) = TxtCHakou1       '高さ
        DammyTxt(2) = TxtCHakou2       '幅
        DammyTxt(3) = TxtCHakou3       '数タグ
        DammyTxt(4) = TxtCHakou4       'の数　４
        DammyTxt(5) = TxtCHakou5       '高さ
        DammyTxt(6) = TxtCHakou6       '幅
        DammyTxt(7) = TxtCHakou7       '数タグ

        For I = 0 To 7

            Dim M, N As Integer
            M = Int(I / 4)
            N = I Mod 4

            ' All eight boxes are written, including the ones at N = 3.
            DammyTxt(I).Text = Format(CHakou(M, N), "0.000")

        Next I

        '******************************************
        '       　　衝撃　波圧 表示　入力      

        '*******************************************
        '***配列に格納するバージョン***

        Dim Nou As Integer
        ' Nou and JyouLow are the two indices into gH_Soku, worked out from the saved tag.
        Dim JyouLow As Integer
        'Dammyに数を取得
        Nou = OldRadioHaryokuTagNo_Nor
        ' JyouLow starts at 0 so that a tag under 10 is used as Nou directly. For example, tag 7
        ' picks gH_Soku(7, 0). A negative tag also passes both tests unchanged.
        JyouLow = 0

        ' The tag packs two numbers. Tags 0 to 9 give row 0, 10 to 19 give row 1, and 20 and above
        ' give row 2; the remainder is the item number. For example, tag 23 gives Nou = 3 and
        ' JyouLow = 2. A tag of 30 or more leaves Nou at 10 or above.
        If OldRadioHaryokuTagNo_Nor >= 10 Then

            If OldRadioHaryokuTagNo_Nor < 20 Then
                JyouLow = 1
                Nou = OldRadioHaryokuTagNo_Nor - 10

            Else
                JyouLow = 2
                Nou = OldRadioHaryokuTagNo_Nor - 20

            End If

        End If



        ' This grid is filled from the gH_Soku entry picked by the tag above, so the tag must be
        ' set before this call.
        Set_Grid_波圧(AeC_GRID波圧, gH_Soku(Nou, JyouLow))


        '***配列に格納するバージョン
        DammyTxtNai(0) = TxtGH_SlitHikiDL_Nai0
        ' Only slots 0 to 2 and 4 to 6 are bound for these boxes.
        DammyTxtNai(1) = TxtGH_SlitHikiDL_Nai1
        DammyTxtNai(2) = TxtGH_SlitHikiDL_Nai2
        DammyTxtNai(4) = TxtGH_SlitHikiDL_Nai4
        DammyTxtNai(5) = TxtGH_SlitHikiDL_Nai5
        DammyTxtNai(6) = TxtGH_SlitHikiDL_Nai6

        DammyTxtGai(0) = TxtGH_SlitHikiDL_Gai0
        DammyTxtGai(1) = TxtGH_SlitHikiDL_Gai1
        DammyTxtGai(2) = TxtGH_SlitHikiDL_Gai2
        DammyTxtGai(4) = TxtGH_SlitHikiDL_Gai4
        DammyTxtGai(5) = TxtGH_SlitHikiDL_Gai5
        DammyTxtGai(6) = TxtGH_SlitHikiDL_Gai6

        ' The Mod 4 test skips I = 3 and I = 7, so six boxes are filled, and slot 7 is never bound
        ' here.
        For I = 0 To 7

            If I Mod 4 <> 3 Then
                ' The Nai and Gai arrays are read at the same index as the box slot.
                DammyTxtNai(I).Text = Format(gH_SlitHikiDL_Nai(I), "0.000")
                DammyTxtGai(I).Text = Format(gH_SlitHikiDL_Gai(I), "0.000")

            End If
        Next I

        ' OldRadioHaimendoTagNo is -1 only while the earth pressure grid is filled, and 0
        ' afterwards. Keep the call between these two assignments.
        OldRadioHaimendoTagNo = -1
        Set_Grid_波圧(AeC_GRID土圧, gD(0))
        OldRadioHaimendoTagNo = 0
        ' This is set to -1 after both grid calls, so it still holds -1 when SetValue returns.
        OldRadioHaryokuTagNo_HirouHyoujyun = -1

        ' Only slots 0 to 3 are rebound here. Slots 4 to 19 still hold the H3 check boxes from
        ' earlier.
        DammyCheck(0) = CheckBoxDoSw0
        DammyCheck(1) = CheckBoxDoSw1
        DammyCheck(2) = CheckBoxDoSw2
        DammyCheck(3) = CheckBoxDoSw3

        For I = 0 To 3
            ' Only a gDoSw entry of exactly 1 ticks its box.
            If gDoSw(I) = 1 Then
                DammyCheck(I).Checked = True
            Else
                DammyCheck(I).Checked = False
            End If

        Next I

        ' gDoH and gDoS use three decimals.
        TxtDoH.Text = Format(gDoH, "0.000")
        TxtDoS.Text = Format(gDoS, "0.000")
      
        ' A gDoJogenSw of 0 selects RadiogDoJogenSw0, and any other value selects
        ' RadiogDoJogenSw1.
        If gDoJogenSw = 0 Then
            RadiogDoJogenSw0.Checked = True
        Else
            RadiogDoJogenSw1.Checked = True
        End If

        ' gDoJogenHM shows three decimals.
        TxtgDoJogenHM.Text = Format(gDoJogenHM, "0.000")

        '******************************************
        ' k式 積み荷重　寸法関連  　　積み荷重スリットH 表示
        '*******************************************

        Txtg積KSokuAH.Text = Format(g積Soku(0, 0), "0.000")
        ' The first index of g積Soku picks the H, L or X row. The second index sends 0 to the A box
        ' and 1 to the 1 box.
        Txtg積KSoku1H.Text = Format(g積Soku(0, 1), "0.000")

        ' Row 1 of g積Soku fills the L boxes.
        Txtg積KSokuAL.Text = Format(g積Soku(1, 0), "0.000")
        Txtg積KSoku1L.Text = Format(g積Soku(1, 1), "0.000")

        ' Row 2 of g積Soku fills the X boxes.
        Txtg積KSokuAX.Text = Format(g積Soku(2, 0), "0.000")
        Txtg積KSoku1X.Text = Format(g積Soku(2, 1), "0.000")

        '       積み荷重Ｋ     　を表示

        '***配列に格納するバージョン***
        For I = 0 To 2
            ' Rows 0, 1 and 2 of g積K go to the boxes with H, L and X in their names. The same
            ' eight slots are rebound for each row.
            If I = 0 Then
                DammyTxt(0) = Txtg積KHA
                DammyTxt(1) = Txtg積KHB
                DammyTxt(2) = Txtg積KHC
                DammyTxt(3) = Txtg積KHD
                DammyTxt(4) = Txtg積KHE
                DammyTxt(5) = Txtg積KHF
                DammyTxt(6) = Txtg積KHG
                DammyTxt(7) = Txtg積KHH
            ElseIf I = 1 Then
                DammyTxt(0) = Txtg積KLA
                DammyTxt(1) = Txtg積KLB
                DammyTxt(2) = Txtg積KLC
                DammyTxt(3) = Txtg積KLD
                DammyTxt(4) = Txtg積KLE
                DammyTxt(5) = Txtg積KLF
                DammyTxt(6) = Txtg積KLG
                DammyTxt(7) = Txtg積KLH
            Else
                DammyTxt(0) = Txtg積KXA
                DammyTxt(1) = Txtg積KXB
                DammyTxt(2) = Txtg積KXC
                DammyTxt(3) = Txtg積KXD
                DammyTxt(4) = Txtg積KXE
                DammyTxt(5) = Txtg積KXF
                DammyTxt(6) = Txtg積KXG
                DammyTxt(7) = Txtg積KXH
            End If
            ' J is both the slot and the second index of g積K, so g積K(1, 4, 0) lands in Txtg積KLE.
            For J = 0 To 7
                ' Layer 0 of g積K feeds the lettered boxes A to H. Layer 1 feeds the numbered boxes
                ' 1 to 8 in the next loop.
                K = 0
                DammyTxt(J).Text = Format(g積K(I, J, K), "0.000")
            Next J
        Next I

        For I = 0 To 2
            If I = 0 Then
                ' The second pass rebinds the same eight slots to the numbered boxes of each row.
                DammyTxt(0) = Txtg積KH1
                DammyTxt(1) = Txtg積KH2
                DammyTxt(2) = Txtg積KH3
                DammyTxt(3) = Txtg積KH4
                DammyTxt(4) = Txtg積KH5
                DammyTxt(5) = Txtg積KH6
                DammyTxt(6) = Txtg積KH7
                DammyTxt(7) = Txtg積KH8
            ElseIf I = 1 Then
                DammyTxt(0) = Txtg積KL1
                DammyTxt(1) = Txtg積KL2
                DammyTxt(2) = Txtg積KL3
                DammyTxt(3) = Txtg積KL4
                DammyTxt(4) = Txtg積KL5
                DammyTxt(5) = Txtg積KL6
                DammyTxt(6) = Txtg積KL7
                DammyTxt(7) = Txtg積KL8
            Else
                DammyTxt(0) = Txtg積KX1
                DammyTxt(1) = Txtg積KX2
                DammyTxt(2) = Txtg積KX3
                DammyTxt(3) = Txtg積KX4
                DammyTxt(4) = Txtg積KX5
                DammyTxt(5) = Txtg積KX6
                DammyTxt(6) = Txtg積KX7
                DammyTxt(7) = Txtg積KX8
            End If

            For J = 0 To 7
                ' For example, g積K(2, 0, 1) is written to Txtg積KX1.
                DammyTxt(J).Text = Format(g積K(I, J, 1), "0.000")
            Next J
        Next I

        ' g積Y has three entries, each with its own box.
        DammyTxt(0) = Txtg積Y0
        DammyTxt(1) = Txtg積Y1
        DammyTxt(2) = Txtg積Y2

        For I = 0 To 2
            DammyTxt(I).Text = Format(g積Y(I), "0.000")
        Next I

        '                         積み荷重 F     　を表示
        DammyTxt(0) = TxtFKajyuSekiHwl0
        DammyTxt(1) = TxtFKajyuSekiHwl1
        DammyTxt(2) = TxtFKajyuSekiHwl2
        DammyTxt(3) = TxtFKajyuSekiHwl3
        ' Row 0 of g積F fills the Hwl boxes. Rows 1 and 2 fill the Lwl and Xwl boxes below.
        For J = 0 To 3
            ' g積F(0, 2) lands in TxtFKajyuSekiHwl2, and the second index matches the box digit.
            DammyTxt(J).Text = Format(g積F(0, J), "0.000")
        Next J

        ' Row 1 of g積F fills the Lwl boxes.
        DammyTxt(0) = TxtFKajyuSekiLwl0
        DammyTxt(1) = TxtFKajyuSekiLwl1
        DammyTxt(2) = TxtFKajyuSekiLwl2
        DammyTxt(3) = TxtFKajyuSekiLwl3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g積F(1, J), "0.000")
        Next J

        ' Row 2 of g積F fills the Xwl boxes.
        DammyTxt(0) = TxtFKajyuSekiXwl0
        DammyTxt(1) = TxtFKajyuSekiXwl1
        DammyTxt(2) = TxtFKajyuSekiXwl2
        DammyTxt(3) = TxtFKajyuSekiXwl3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g積F(2, J), "0.000")
        Next J

        '**** K式 側方載荷重 突出堤の開口側位置(m) 表示　****

        TxtSokuJyo0.Text = Format(JK_Jo_側(0), "0.000")
        ' Box numbers continue across two arrays: JK_Jo_側 fills boxes 0 and 1, and JK_Ji_側 fills
        ' boxes 2 and 3.
        TxtSokuJyo1.Text = Format(JK_Jo_側(1), "0.000")

        '**** K式 鉛直方向上 突出堤の開口側位置(m) 表示　****

        TxtSokuJyo2.Text = Format(JK_Ji_側(0), "0.000")
        ' JK_Ji_側(1) goes to TxtSokuJyo3.
        TxtSokuJyo3.Text = Format(JK_Ji_側(1), "0.000")


        '******** K式 積み荷重　上　底面側方載荷重　寸法関連(m) ********

        DammyTxt(0) = TxtJK_Jo_底HA
        ' Letters A to H stand for indices 0 to 7, so JK_Jo_底(0, 2) lands in TxtJK_Jo_底HC.
        DammyTxt(1) = TxtJK_Jo_底HB
        DammyTxt(2) = TxtJK_Jo_底HC
        DammyTxt(3) = TxtJK_Jo_底HD
        DammyTxt(4) = TxtJK_Jo_底HE
        DammyTxt(5) = TxtJK_Jo_底HF
        DammyTxt(6) = TxtJK_Jo_底HG
        DammyTxt(7) = TxtJK_Jo_底HH

        ' Row 0 of JK_Jo_底 goes to the H boxes. Rows 1 and 2 go to the L and X boxes.
        For I = 0 To 7
            DammyTxt(I).Text = Format(JK_Jo_底(0, I), "0.000")

        Next I

        DammyTxt(0) = TxtJK_Jo_底LA
        DammyTxt(1) = TxtJK_Jo_底LB
        DammyTxt(2) = TxtJK_Jo_底LC
        DammyTxt(3) = TxtJK_Jo_底LD
        DammyTxt(4) = TxtJK_Jo_底LE
        DammyTxt(5) = TxtJK_Jo_底LF
        DammyTxt(6) = TxtJK_Jo_底LG
        DammyTxt(7) = TxtJK_Jo_底LH

        For I = 0 To 7
            ' Row 1 of JK_Jo_底 fills the L boxes.
            DammyTxt(I).Text = Format(JK_Jo_底(1, I), "0.000")

        Next I

        DammyTxt(0) = TxtJK_Jo_底XA
        DammyTxt(1) = TxtJK_Jo_底XB
        DammyTxt(2) = TxtJK_Jo_底XC
        DammyTxt(3) = TxtJK_Jo_底XD
        DammyTxt(4) = TxtJK_Jo_底XE
        DammyTxt(5) = TxtJK_Jo_底XF
        DammyTxt(6) = TxtJK_Jo_底XG
        DammyTxt(7) = TxtJK_Jo_底XH

        For I = 0 To 7
            ' Row 2 of JK_Jo_底 fills the X boxes.
            DammyTxt(I).Text = Format(JK_Jo_底(2, I), "0.000")

        Next I

        '******** K式 積み荷重　上　底面 前趾側土圧語重心　寸法 (m) ********
        DammyTxt(0) = TxtJK_Ji_底HA
        ' JK_Ji_底 uses the same row and letter layout as JK_Jo_底.
        DammyTxt(1) = TxtJK_Ji_底HB
        DammyTxt(2) = TxtJK_Ji_底HC
        DammyTxt(3) = TxtJK_Ji_底HD
        DammyTxt(4) = TxtJK_Ji_底HE
        DammyTxt(5) = TxtJK_Ji_底HF
        DammyTxt(6) = TxtJK_Ji_底HG
        DammyTxt(7) = TxtJK_Ji_底HH
        For I = 0 To 7
            DammyTxt(I).Text = Format(JK_Ji_底(0, I), "0.000")

        Next I

        DammyTxt(0) = TxtJK_Ji_底LA
        DammyTxt(1) = TxtJK_Ji_底LB
        DammyTxt(2) = TxtJK_Ji_底LC
        DammyTxt(3) = TxtJK_Ji_底LD
        DammyTxt(4) = TxtJK_Ji_底LE
        DammyTxt(5) = TxtJK_Ji_底LF
        DammyTxt(6) = TxtJK_Ji_底LG
        DammyTxt(7) = TxtJK_Ji_底LH

        For I = 0 To 7
            ' Row 1 of JK_Ji_底 fills the L boxes.
            DammyTxt(I).Text = Format(JK_Ji_底(1, I), "0.000")

        Next I

        DammyTxt(0) = TxtJK_Ji_底XA
        DammyTxt(1) = TxtJK_Ji_底XB
        DammyTxt(2) = TxtJK_Ji_底XC
        DammyTxt(3) = TxtJK_Ji_底XD
        DammyTxt(4) = TxtJK_Ji_底XE
        DammyTxt(5) = TxtJK_Ji_底XF
        DammyTxt(6) = TxtJK_Ji_底XG
        DammyTxt(7) = TxtJK_Ji_底XH

        For I = 0 To 7
            ' Row 2 of JK_Ji_底 fills the X boxes.
            DammyTxt(I).Text = Format(JK_Ji_底(2, I), "0.000")

        Next I

        '                        積み荷重 F     　を表示  k式/上/鉛直
        DammyTxt(0) = TxtFKajyuJoH0
        DammyTxt(1) = TxtFKajyuJoH1
        DammyTxt(2) = TxtFKajyuJoH2
        DammyTxt(3) = TxtFKajyuJoH3
        ' The first index of g上JoF and g上JiF picks the H, L or X row. The second index picks one
        ' of four boxes.
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JoF(0, J), "0.000")

        Next J

        DammyTxt(0) = TxtFKajyuJoL0
        DammyTxt(1) = TxtFKajyuJoL1
        DammyTxt(2) = TxtFKajyuJoL2
        DammyTxt(3) = TxtFKajyuJoL3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JoF(1, J), "0.000")

        Next J

        DammyTxt(0) = TxtFKajyuJoX0
        DammyTxt(1) = TxtFKajyuJoX1
        DammyTxt(2) = TxtFKajyuJoX2
        DammyTxt(3) = TxtFKajyuJoX3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JoF(2, J), "0.000")

        Next J

        ' The Ji boxes take g上JiF with the same row and box layout as the Jo boxes took g上JoF.
        DammyTxt(0) = TxtFKajyuJiH0
        DammyTxt(1) = TxtFKajyuJiH1
        DammyTxt(2) = TxtFKajyuJiH2
        DammyTxt(3) = TxtFKajyuJiH3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JiF(0, J), "0.000")

        Next J

        DammyTxt(0) = TxtFKajyuJiL0
        DammyTxt(1) = TxtFKajyuJiL1
        DammyTxt(2) = TxtFKajyuJiL2
        DammyTxt(3) = TxtFKajyuJiL3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JiF(1, J), "0.000")

        Next J

        DammyTxt(0) = TxtFKajyuJiX0
        DammyTxt(1) = TxtFKajyuJiX1
        DammyTxt(2) = TxtFKajyuJiX2
        DammyTxt(3) = TxtFKajyuJiX3
        For J = 0 To 3
            DammyTxt(J).Text = Format(g上JiF(2, J), "0.000")

        Next J


        ' A Jo引波Sw of 0 selects RadioJo引波Sw0, and any other value selects RadioJo引波Sw1.
        If Jo引波Sw = 0 Then
            RadioJo引波Sw0.Checked = True
        Else
            RadioJo引波Sw1.Checked = True
        End If

        '******************************************
        '       　　他外力      
        '*******************************************
        Txt他外力Name.Text = g他外力Name
        ' G1 and G2 show one decimal. The name above is assigned without Format.
        Txt他外力G1.Text = Format(g他外力G1, "0.0")
        Txt他外力G2.Text = Format(g他外力G2, "0.0")
        ' The same routine fills all three grids, which are told apart only by the grid passed in.
        Set_Grid_他外力(AeC_GRID他外力法直底)
        Set_Grid_他外力(AeC_GRID他外力法平底)
        Set_Grid_他外力(AeC_GRID他外力法直フ)

        '******************************************
        '       　　諸元値変更      
        '*******************************************

        txtKesu1_0.Text = Format(Ke.J.JiJu(0), "0.0")
        ' Each Ke.J pair fills two boxes in a row: index 0 goes to the even box and index 1 to the
        ' odd box, so Han(1) lands in txtKesu1_5.
        txtKesu1_1.Text = Format(Ke.J.JiJu(1), "0.0")
        txtKesu1_2.Text = Format(Ke.J.SeiSui(0), "0.0")
        txtKesu1_3.Text = Format(Ke.J.SeiSui(1), "0.0")
        txtKesu1_4.Text = Format(Ke.J.Han(0), "0.0")
        txtKesu1_5.Text = Format(Ke.J.Han(1), "0.0")
        txtKesu1_6.Text = Format(Ke.J.Jyousai(0), "0.0")
        txtKesu1_7.Text = Format(Ke.J.Jyousai(1), "0.0")
        ' The Ji factors are single values, unlike the J factors above, which are pairs.
        txtKesu1_12.Text = Format(Ke.Ji.JiJu, "0.0")
        ' The Ji boxes use even numbers only. Box 16 takes Jyousai and box 18 takes Han, so their
        ' order differs from the J boxes, where Han comes before Jyousai.
        txtKesu1_14.Text = Format(Ke.Ji.SeiSui, "0.0")
        txtKesu1_16.Text = Format(Ke.Ji.Jyousai, "0.0")
        txtKesu1_18.Text = Format(Ke.Ji.Han, "0.0")
        txtKesu1_28.Text = Format(Ke.Ji.Suiatu, "0.0")
        txtKesu1_30.Text = Format(Ke.Ji.Doatu, "0.0")
        txtKesu1_32.Text = Format(Ke.Ji.DouSuiatu, "0.0")

        ' Ke.S pairs fill boxes 20 to 27, index 0 before index 1.
        txtKesu1_20.Text = Format(Ke.S.JiJu(0), "0.0")
        txtKesu1_21.Text = Format(Ke.S.JiJu(1), "0.0")
        txtKesu1_22.Text = Format(Ke.S.SeiSui1(0), "0.0")
        txtKesu1_23.Text = Format(Ke.S.SeiSui1(1), "0.0")
        txtKesu1_24.Text = Format(Ke.S.SeiSui2(0), "0.0")
        txtKesu1_25.Text = Format(Ke.S.SeiSui2(1), "0.0")
        txtKesu1_26.Text = Format(Ke.S.K(0), "0.0")
        txtKesu1_27.Text = Format(Ke.S.K(1), "0.0")

        ' Bo.J follows the Ke.J layout in boxes 0 to 9, with Doatu and Suiatu in place of Jyousai.
        txtKesu2_0.Text = Format(Bo.J.JiJu(0), "0.0")
        txtKesu2_1.Text = Format(Bo.J.JiJu(1), "0.0")
        txtKesu2_2.Text = Format(Bo.J.SeiSui(0), "0.0")
        txtKesu2_3.Text = Format(Bo.J.SeiSui(1), "0.0")
        txtKesu2_4.Text = Format(Bo.J.Han(0), "0.0")
        txtKesu2_5.Text = Format(Bo.J.Han(1), "0.0")
        txtKesu2_6.Text = Format(Bo.J.Doatu(0), "0.0")
        txtKesu2_7.Text = Format(Bo.J.Doatu(1), "0.0")
        txtKesu2_8.Text = Format(Bo.J.Suiatu(0), "0.0")
        txtKesu2_9.Text = Format(Bo.J.Suiatu(1), "0.0")

        ' Bo.H members with three entries fill three boxes each. Doatu1, Doatu2, Suiatu and
        ' DSuiatu fill two boxes each.
        txtKesu2_10.Text = Format(Bo.H.JiJu(0), "0.0")
        txtKesu2_11.Text = Format(Bo.H.JiJu(1), "0.0")
        txtKesu2_12.Text = Format(Bo.H.JiJu(2), "0.0")
        txtKesu2_13.Text = Format(Bo.H.SeiSui(0), "0.0")
        txtKesu2_14.Text = Format(Bo.H.SeiSui(1), "0.0")
        txtKesu2_15.Text = Format(Bo.H.SeiSui(2), "0.0")
        txtKesu2_16.Text = Format(Bo.H.Han(0), "0.0")
        txtKesu2_17.Text = Format(Bo.H.Han(1), "0.0")
        txtKesu2_18.Text = Format(Bo.H.Han(2), "0.0")
        txtKesu2_19.Text = Format(Bo.H.Yo(0), "0.0")
        txtKesu2_20.Text = Format(Bo.H.Yo(1), "0.0")
        txtKesu2_21.Text = Format(Bo.H.Yo(2), "0.0")
        txtKesu2_22.Text = Format(Bo.H.DHan(0), "0.0")
        txtKesu2_23.Text = Format(Bo.H.DHan(1), "0.0")
        txtKesu2_24.Text = Format(Bo.H.DHan(2), "0.0")
        txtKesu2_25.Text = Format(Bo.H.Doatu1(0), "0.0")
        txtKesu2_26.Text = Format(Bo.H.Doatu1(1), "0.0")
        txtKesu2_29.Text = Format(Bo.H.Doatu2(0), "0.0")
        txtKesu2_30.Text = Format(Bo.H.Doatu2(1), "0.0")
        txtKesu2_31.Text = Format(Bo.H.Suiatu(0), "0.0")
        txtKesu2_32.Text = Format(Bo.H.Suiatu(1), "0.0")
        txtKesu2_33.Text = Format(Bo.H.DSuiatu(0), "0.0")
        txtKesu2_34.Text = Format(Bo.H.DSuiatu(1), "0.0")
        ' Although HA is written last, its boxes 27 and 28 sit between Doatu1 in 25 and 26 and
        ' Doatu2 in 29 and 30.
        txtKesu2_27.Text = Format(Bo.H.HA(0), "0.0")
        txtKesu2_28.Text = Format(Bo.H.HA(1), "0.0")

        ' Bo.S follows the Ke.S layout in boxes 35 to 42.
        txtKesu2_35.Text = Format(Bo.S.JiJu(0), "0.0")
        txtKesu2_36.Text = Format(Bo.S.JiJu(1), "0.0")
        txtKesu2_37.Text = Format(Bo.S.SeiSui1(0), "0.0")
        txtKesu2_38.Text = Format(Bo.S.SeiSui1(1), "0.0")
        txtKesu2_39.Text = Format(Bo.S.SeiSui2(0), "0.0")
        txtKesu2_40.Text = Format(Bo.S.SeiSui2(1), "0.0")
        txtKesu2_41.Text = Format(Bo.S.K(0), "0.0")
        txtKesu2_42.Text = Format(Bo.S.K(1), "0.0")
        '*****************************************************
        txtKesu3_GmB0.Text = Format(GmB.SuMa(1), "0.00")
        ' Only indices 1 and 3 of SuMa, SuSeC and SuSeS are shown. Indices 0 and 2 have no boxes.
        txtKesu3_GmB1.Text = Format(GmB.SuMa(3), "0.00")
        txtKesu3_GmB2.Text = Format(GmB.Si, "0.00")
        txtKesu3_GmB3.Text = Format(GmB.Hi, "0.00")
        txtKesu3_GmB4.Text = Format(GmB.SuSeC(1), "0.00")
        txtKesu3_GmB5.Text = Format(GmB.SuSeC(3), "0.00")
        txtKesu3_GmB6.Text = Format(GmB.SuSeS(1), "0.00")
        txtKesu3_GmB7.Text = Format(GmB.SuSeS(3), "0.00")

        ' GmI values show two decimals, like the GmB values.
        txtKesu3_Gmi永続.Text = Format(GmI.SuEizoku, "0.00")
        txtKesu3_Gmi変動.Text = Format(GmI.SuHendou, "0.00")
        txtKesu3_Gmi地震.Text = Format(GmI.SuJi, "0.00")
        txtKesu3_Gmi2.Text = Format(GmI.Si, "0.00")
        txtKesu3_Gmi3.Text = Format(GmI.Hi, "0.00")
        ' GmM.C and GmM.t are read from index 1 to 3.
        txtKesu3_Gmm0.Text = Format(GmM.C(1), "0.00")
        txtKesu3_Gmm1.Text = Format(GmM.C(2), "0.00")
        txtKesu3_Gmm2.Text = Format(GmM.C(3), "0.00")
        txtKesu3_Gmm3.Text = Format(GmM.t(1), "0.00")
        txtKesu3_Gmm4.Text = Format(GmM.t(2), "0.00")
        txtKesu3_Gmm5.Text = Format(GmM.t(3), "0.00")


        ' The ratio is shown as a whole number, so 0.35 shows as 35. CInt rounds halves to even,
        ' so 0.125 shows as 12.
        txtしきい値.Text = CInt(SikiiV * 100)
        ' Two-option group numbered from 1, applied by 疲労Sw.
        DammyRadio(1) = Radio疲労Sw1
        DammyRadio(2) = Radio疲労Sw2
        DammyRadio(疲労Sw).Checked = True

        '****************************************************************
        ' 鉛直土圧　ヒービング
        '****************************************************************

        txtHiItem積K.Text = Format(Hi_Item(0).積K, "0.000")
        ' Only item 0 of Hi_Item has 積K and 積F boxes. Item 1 below starts at SMWL.
        txtHiItem積F0.Text = Format(Hi_Item(0).積F(0), "0.000")
        txtHiItem積F1.Text = Format(Hi_Item(0).積F(1), "0.000")
        txtHiItem積F2.Text = Format(Hi_Item(0).積F(2), "0.000")
        txtHiItem積F3.Text = Format(Hi_Item(0).積F(3), "0.000")

        txtMWL0.Text = Format(Hi_Item(0).SMWL, "0.000")
        ' Hmax and Kn are read at index 1 only.
        txtHDMax0.Text = Format(Hi_Item(0).Hmax(1), "0.000")
        txtN0.Text = Format(Hi_Item(0).Kn(1), "0.000")

        ' The heave items follow the same orientation rule. A Muki of 1 puts Min in the outer box
        ' and Max in the inner box.
        If Hi_Item(0).YHMuki(1) = 1 Then
            txtHHanGaiY0.Text = Format(Hi_Item(0).YHMin(1), "0.000")
            txtHHanNaiY0.Text = Format(Hi_Item(0).YHMax(1), "0.000")

        Else
            txtHHanGaiY0.Text = Format(Hi_Item(0).YHMax(1), "0.000")
            txtHHanNaiY0.Text = Format(Hi_Item(0).YHMin(1), "0.000")

        End If
        ' The width box takes YHHaba(1) whatever YHMuki is.
        txtHHanHabaY0.Text = Format(Hi_Item(0).YHHaba(1), "0.000")

        ' THMuki, THMin and THMax are read at index 1, while the SH fields below are single
        ' values.
        If Hi_Item(0).THMuki(1) = 1 Then
            txtHHanGaiT0.Text = Format(Hi_Item(0).THMin(1), "0.000")
            txtHHanNaiT0.Text = Format(Hi_Item(0).THMax(1), "0.000")

        Else
            txtHHanGaiT0.Text = Format(Hi_Item(0).THMax(1), "0.000")
            txtHHanNaiT0.Text = Format(Hi_Item(0).THMin(1), "0.000")

        End If
        txtHHanHabaT0.Text = Format(Hi_Item(0).THHaba(1), "0.000")

        ' The SH fields follow the same orientation rule without an index.
        If Hi_Item(0).SHMuki = 1 Then
            txtHHanGaiS0.Text = Format(Hi_Item(0).SHMin, "0.000")
            txtHHanNaiS0.Text = Format(Hi_Item(0).SHMax, "0.000")

        Else
            txtHHanGaiS0.Text = Format(Hi_Item(0).SHMax, "0.000")
            txtHHanNaiS0.Text = Format(Hi_Item(0).SHMin, "0.000")

        End If
        txtHHanHabaS0.Text = Format(Hi_Item(0).SHHaba, "0.000")


        ' YYo, YYo2, TYo and TYo2 are read at index 1.
        txtHYYo_0.Text = Format(Hi_Item(0).YYo(1), "0.000")
        txtHYYo2_0.Text = Format(Hi_Item(0).YYo2(1), "0.000")
        txtHTYo_0.Text = Format(Hi_Item(0).TYo(1), "0.000")
        txtHTYo2_0.Text = Format(Hi_Item(0).TYo2(1), "0.000")

        '                　　　　　　　　鉛直土圧　ヒービング　　　波圧　横寸法　集計

        Set_Grid_波圧(AeC_GRID2, Hi_Item(0).YHa(1))

        '番号ずらし
        txtMWL1.Text = Format(Hi_Item(1).SMWL, "0.000")
        ' Item 1 repeats item 0's layout in boxes whose names end in 1, without the 積K and 積F
        ' boxes.
        txtHDMax1.Text = Format(Hi_Item(1).Hmax(1), "0.000")
        txtN1.Text = Format(Hi_Item(1).Kn(1), "0.000")

        ' The same orientation rule for item 1's YH fields at index 1.
        If Hi_Item(1).YHMuki(1) = 1 Then
            txtHHanGaiY1.Text = Format(Hi_Item(1).YHMin(1), "0.000")
            txtHHanNaiY1.Text = Format(Hi_Item(1).YHMax(1), "0.000")

        Else
            txtHHanGaiY1.Text = Format(Hi_Item(1).YHMax(1), "0.000")
            txtHHanNaiY1.Text = Format(Hi_Item(1).YHMin(1), "0.000")

        End If
        txtHHanHabaY1.Text = Format(Hi_Item(1).YHHaba(1), "0.000")

        ' The same orientation rule for item 1's TH fields at index 1.
        If Hi_Item(1).THMuki(1) = 1 Then
            txtHHanGaiT1.Text = Format(Hi_Item(1).THMin(1), "0.000")
            txtHHanNaiT1.Text = Format(Hi_Item(1).THMax(1), "0.000")

        Else
            txtHHanGaiT1.Text = Format(Hi_Item(1).THMax(1), "0.000")
            txtHHanNaiT1.Text = Format(Hi_Item(1).THMin(1), "0.000")

        End If
        txtHHanHabaT1.Text = Format(Hi_Item(1).THHaba(1), "0.000")


        ' The same orientation rule for item 1's single SH fields.
        If Hi_Item(1).SHMuki = 1 Then
            txtHHanGaiS1.Text = Format(Hi_Item(1).SHMin, "0.000")
            txtHHanNaiS1.Text = Format(Hi_Item(1).SHMax, "0.000")

        Else
            txtHHanGaiS1.Text = Format(Hi_Item(1).SHMax, "0.000")
            txtHHanNaiS1.Text = Format(Hi_Item(1).SHMin, "0.000")

        End If
        txtHHanHabaS1.Text = Format(Hi_Item(1).SHHaba, "0.000")


        ' Index 1 of item 1's arrays, as for item 0.
        txtHYYo_1.Text = Format(Hi_Item(1).YYo(1), "0.000")
        txtHYYo2_1.Text = Format(Hi_Item(1).YYo2(1), "0.000")
        txtHTYo_1.Text = Format(Hi_Item(1).TYo(1), "0.000")
        txtHTYo2_1.Text = Format(Hi_Item(1).TYo2(1), "0.000")


        ' Set_Grid_波圧 is the same routine that filled the other pressure grids. Here it fills
        ' AeC_GRID3 from Hi_Item(1).YHa(1), just as AeC_GRID2 took item 0.
        Set_Grid_波圧(AeC_GRID3, Hi_Item(1).YHa(1))


    End Sub

End Class
