Option Explicit On

Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports ExcelCreator

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GetValue copies every design input on the main window into the shared design data, or checks
    ''' the screen against that data. With CKSw = 0 each field is stored and the result is 0. With
    ''' any other CKSw a field is stored only when it already matches. A mismatch leaves the stored
    ''' value as it was and makes the result 1. A numeric match within tolerance is still written
    ''' back through funMarume, so a check pass can rewrite stored numbers. The derived values near
    ''' the end are written in both modes from the stored values, not from the screen: TekPit,
    ''' gUsedYJotan, Futype, SikiiV, the Hi_Item(1) copies, gkntFnl and JL2Flg.
    ''' </summary>
    Public Function GetValue(ByVal CKSw As Integer) As Integer

        ' The result stays 0 only if no field below differs. Each mismatch sets it to 1 and
        ' nothing resets it, so one difference anywhere is enough.
        GetValue = 0

        ' Tolerance for comparing numbers parsed from text with stored Doubles. An exact equality
        ' test would report changes caused by binary rounding alone. Example: stored 3.5 and text
        ' "3.5000004" differ by 4e-7 and count as equal. Some fields below use their own tighter
        ' or looser tolerance. Val reads only the leading number and always uses a period as the
        ' decimal point, so "1,5" reads as 1 and a blank box reads as 0.
        Dim Ds As Double = 0.000001
        ' ReDim without Preserve empties the array, so every slot is Nothing until it is assigned
        ' below. Each loop must read only the slots it has just filled. Index 18 is the highest
        ' used, by the nineteen-row tables further down.
        ReDim DammyTxt(18)

        'TextBox11:業務名称
        If TextBox11.Text = mdl変数IO設計条件外力.S業務名称 Or CKSw = 0 Then
            ' Because Or evaluates both sides, this comparison and every one like it runs even
            ' when only storing. The left side of each test must never throw, whatever the screen
            ' holds.
            mdl変数IO設計条件外力.S業務名称 = TextBox11.Text
        Else
            ' In check mode a differing name only raises the flag, and S業務名称 keeps its old text.
            ' The edit on the screen reaches the shared data only through a later call with CKSw =
            ' 0. Every Else branch in this method follows the same rule, so a check pass never
            ' replaces a stored value that differs from the screen. The caller sees only that
            ' something differs, not which field it was.
            GetValue = 1
        End If

        '設計Sw=0:供用時
        If RadioKyo.Checked = True Then
            ' In two-state radio pairs, the second value is stored whenever the first button is
            ' not checked. A pair with neither button checked therefore stores the Else value.
            If mdl変数IO設計条件外力.設計Sw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.設計Sw = 0
            Else
                ' This branch is reached when RadioKyo is checked but 設計Sw holds anything other
                ' than 0. That includes 1 and any other number loaded into it from elsewhere. The
                ' check cannot tell in which direction the values differ, only that they differ,
                ' and the stored 設計Sw stays as it was for the gkntFnl and JL2Flg steps at the end.
                GetValue = 1
            End If
        Else
            ' The Else side also covers a stored 設計Sw such as 2. With RadioKyo unchecked, that
            ' value neither matches 1 nor is rewritten in check mode, so every check pass reports
            ' a difference until a store pass sets it to 1.
            If mdl変数IO設計条件外力.設計Sw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.設計Sw = 1
            Else
                GetValue = 1
            End If
        End If

        '係防Sw=1:係船フェンダ
        If RadioKei.Checked = True Then
            ' 係防Sw is read again later to choose which load tables are read and which gkntFnl
            ' items are cleared. Those later branches see the value as stored here, which in check
            ' mode may differ from the radio buttons.
            If mdl変数IO設計条件外力.係防Sw = 1 Or CKSw = 0 Then
                ' When this test passes in check mode, the stored value is already 1, so the write
                ' changes nothing. Only a call with CKSw = 0 can move 係防Sw from 2 to 1. The same
                ' holds for every radio pair and check box pair below, so a check pass leaves all
                ' switch values exactly as it found them.
                mdl変数IO設計条件外力.係防Sw = 1
            Else
                GetValue = 1
            End If
        Else
            ' Storing 2 here steers two later steps: the table reading takes the HanB branch
            ' instead of the HanK branch, and the gkntFnl step at the end clears Jsn instead of
            ' Hi. Any stored value other than 1 gets the same treatment in that gkntFnl step.
            If mdl変数IO設計条件外力.係防Sw = 2 Or CKSw = 0 Then
                mdl変数IO設計条件外力.係防Sw = 2
            Else
                GetValue = 1
            End If
        End If

        'KeiExtendSw = 1:欄外
        If ChkKPtn.Checked = True Then
            ' KeiExtendSw chooses between the five-row and the fifteen-row HanK tables read under
            ' 係防Sw = 1 below.
            If mdl変数IO設計条件外力.KeiExtendSw = 1 Or CKSw = 0 Then
                ' KeiExtendSw is also read in the JL2Flg step at the end. With 設計Sw = 1 and 係防Sw =
                ' 1, a stored 1 here sets JL2Flg without looking at any table width. The width
                ' test applies only when this flag is 0.
                mdl変数IO設計条件外力.KeiExtendSw = 1
            Else
                GetValue = 1
            End If
        Else
            ' With 0 stored, only rows 0, 3 and 4 of the small HanK table are read later. JL2Flg
            ' then depends on the width stored for row 4 of column 0 of gHanK.
            If mdl変数IO設計条件外力.KeiExtendSw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.KeiExtendSw = 0
            Else
                GetValue = 1
            End If
        End If

        ' A stored SlitSw of 1 makes the later tide step copy gYJotan into gUsedYJotan, and 0
        ' makes it copy gKJotan. In check mode a mismatch here leaves the old SlitSw, and that old
        ' value decides the copy, whatever the box shows.
        If CheckSlit.Checked = True Then
            ' SlitSw decides which tide difference is copied into gUsedYJotan further down.
            If mdl変数IO設計条件外力.SlitSw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.SlitSw = 1
            Else
                GetValue = 1
            End If
        Else
            ' Any state of CheckSlit other than checked stores 0, so SlitSw holds only 0 or 1
            ' after a store pass.
            If mdl変数IO設計条件外力.SlitSw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.SlitSw = 0
            Else
                GetValue = 1
            End If
        End If

        '函Sw=1:フーチングスラブ(9函)
        If Radio標準函.Checked = True Then
            ' Radio標準函 checked stores 0; any other state stores 1.
            If mdl変数IO設計条件外力.函Sw = 0 Or CKSw = 0 Then
                ' 函Sw is only stored and compared in this method. No later step here reads it, so
                ' its effect lies wholly with the code that uses the shared data afterwards.
                mdl変数IO設計条件外力.函Sw = 0
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.函Sw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.函Sw = 1
            Else
                GetValue = 1
            End If
        End If

        '堤方Sw=1:Aブロック有り
        If RadioPtnA.Checked = True Then
            ' RadioPtnA checked stores 0; any other state stores 1.
            If mdl変数IO設計条件外力.堤方Sw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.堤方Sw = 0
            Else
                GetValue = 1
            End If
        Else
            ' As with 函Sw, 堤方Sw is not read again in this method. A value loaded from elsewhere
            ' that is neither 0 nor 1 is flagged in check mode whichever button is checked.
            If mdl変数IO設計条件外力.堤方Sw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.堤方Sw = 1
            Else
                GetValue = 1
            End If
        End If

        '堤頭側底版省略Sw=0:有り
        If CheckCutTei.Checked = False Then
            ' This pair is read from the unchecked state: the box unchecked stores 0 and checked
            ' stores 1.
            If mdl変数IO設計条件外力.堤頭側底版省略Sw = 0 Or CKSw = 0 Then
                ' 堤頭側底版省略Sw is written only as 0 or 1. The box state maps directly, with no
                ' dependence on any other switch read so far.
                mdl変数IO設計条件外力.堤頭側底版省略Sw = 0
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.堤頭側底版省略Sw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.堤頭側底版省略Sw = 1
            Else
                GetValue = 1
            End If
        End If

        'TxtRWL_H.Text:上部工前面の上部工天端高
        If Abs(mdl変数IO設計条件外力.gWL.RWL(0) - Val(TxtRWL_H.Text)) < Ds Or CKSw = 0 Then
            ' The check compares the raw text value, while the value that is stored is the one
            ' passed through funMarume.
            mdl変数IO設計条件外力.gWL.RWL(0) = funMarume(Val(TxtRWL_H.Text), 0.001, 0)
        Else
            ' Example: a stored 12.5 and a box holding "12.50" both give 12.5, so there is no
            ' difference. A box holding "12.51" differs by 0.01, well over Ds, and sets the flag
            ' while RWL(0) keeps 12.5.
            GetValue = 1
        End If

        'TxtRWL_L.Text:上部工後面の上部工天端高
        If Abs(mdl変数IO設計条件外力.gWL.RWL(1) - Val(TxtRWL_L.Text)) < Ds Or CKSw = 0 Then
            ' RWL(1) comes from TxtRWL_L, and RWL(2) below comes from TxtRWL_X. Index 0 was
            ' TxtRWL_H, so the array index follows the H, L and X order of the boxes. All three go
            ' through funMarume with the same 0.001 argument.
            mdl変数IO設計条件外力.gWL.RWL(1) = funMarume(Val(TxtRWL_L.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtRWL_X.Text:上部工上の上部工天端高

        If Abs(mdl変数IO設計条件外力.gWL.RWL(2) - Val(TxtRWL_X.Text)) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.gWL.RWL(2) = funMarume(Val(TxtRWL_X.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtXWL.Text:上部工上面高さ(常時干渉水位)
        If Abs(mdl変数IO設計条件外力.gWL.XWL - Val(TxtXWL.Text)) < Ds Or CKSw = 0 Then
            ' XWL pairs with txtXWLName further down. The number is kept here even when the name
            ' is blank, but a blank stored name later clears gkntFnl.XWL. Clearing the name
            ' therefore disables that item without losing the level.
            mdl変数IO設計条件外力.gWL.XWL = funMarume(Val(TxtXWL.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtHWL.Text:設計H.W.L
        If Abs(mdl変数IO設計条件外力.gWL.HWL - Val(TxtHWL.Text)) < Ds Or CKSw = 0 Then
            ' HWL and LWL are independent fields here. Nothing in this method checks that HWL lies
            ' above LWL, so any pair of numbers is stored as entered.
            mdl変数IO設計条件外力.gWL.HWL = funMarume(Val(TxtHWL.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtLWL.Text:設計L.W.L
        If Abs(mdl変数IO設計条件外力.gWL.LWL - Val(TxtLWL.Text)) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.gWL.LWL = funMarume(Val(TxtLWL.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtInsideWL.Text:設計内部堤内最大水位
        If Abs(mdl変数IO設計条件外力.gWL.InsideWL - Val(TxtInsideWL.Text)) < Ds Or CKSw = 0 Then
            ' InsideWL is compared and stored like the other water levels, with Ds and funMarume
            ' at 0.001. No step later in this method reads it.
            mdl変数IO設計条件外力.gWL.InsideWL = funMarume(Val(TxtInsideWL.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtKissui.Text:通常の供用時の喫水(m)
        If Abs(mdl変数IO設計条件外力.gWL.Kissui - Val(TxtKissui.Text)) < Ds Or CKSw = 0 Then
            ' Kissui is used again at the end: a stored draft below 0.0001, for example 0, clears
            ' gkntFnl.Fu. In check mode that step looks at the draft already stored, not at this
            ' box, so an unstored edit here does not change Fu.
            mdl変数IO設計条件外力.gWL.Kissui = funMarume(Val(TxtKissui.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'txtXWLName.Text:上部工上面高さ名称
        If mdl変数IO設計条件外力.gWL.XWLName = txtXWLName.Text Or CKSw = 0 Then
            ' The name is compared as text, exactly. A blank name here also clears gkntFnl.XWL at
            ' the end of the method.
            mdl変数IO設計条件外力.gWL.XWLName = txtXWLName.Text
        Else
            ' XWLName is stored exactly as entered, with no trimming. A name made only of spaces
            ' is therefore not blank, and it does not clear gkntFnl.XWL at the end, because that
            ' step tests for an empty string only.
            GetValue = 1
        End If

        '============
        Dim jTan As Integer

        ' TTJ uses indices 1 to 10. Index 0 is neither read nor written here.
        For jTan = 1 To 10
            ' TanName is rebuilt for each jTan, for example "TxtTan7" for jTan = 7. The & operator
            ' turns the Integer into text with no padding, so a box named TxtTan07 would not be
            ' found.
            Dim TanName As String
            ' Boxes are found by name inside GroupBoxTan, so they must be named TxtTan1 to
            ' TxtTan10 and be direct children of that group. A missing name gives Nothing, and
            ' reading Text then throws.
            TanName = "TxtTan" & jTan
            If (Abs(mdl変数IO設計条件外力.TTJ(jTan) - Val(GroupBoxTan.Controls(TanName).Text) _
                    ) < Ds) Or CKSw = 0 Then
                ' TTJ values go through funMarume with 0.01, coarser than the 0.001 used for the
                ' water levels above. The comparison still uses the tight Ds, so a box with more
                ' decimals than the stored value can be reported as changed.
                mdl変数IO設計条件外力.TTJ(jTan) = funMarume(Val(GroupBoxTan.Controls(TanName).Text), 0.01, 0)
            Else
                ' One flagged box is enough; the loop carries on through the remaining boxes in
                ' both modes, so later TTJ entries that match are still written back.
                GetValue = 1
            End If
        Next
        '-----------------------

        'txtNDK:一連の鋼管杭･PCケーソンの本数(本)
        If Abs(mdl変数IO設計条件外力.NDK - Val(txtNDK.Text)) < Ds Or CKSw = 0 Then
            ' Because only DataFlg is set here, a caller must test DataFlg as well as the result
            ' to notice an edited pile count. DataFlg is never cleared in this method, so a 1 from
            ' an earlier call stays set.
            mdl変数IO設計条件外力.NDK = funMarume(Val(txtNDK.Text), 0.01, 0)
        Else
            ' A mismatch on this field is signalled through DataFlg, not through the result of
            ' this method.
            DataFlg = 1
        End If

        '============
        'TekSw=1:25　2:30　3:20
        'TekPit:鋼管杭･PCケーソンのピッチ
        If RadioPitch25.Checked = True Then

            ' TekSw takes 1, 2 or 3. The third value is stored whenever neither of the first two
            ' buttons is checked.
            If mdl変数IO設計条件外力.TekSw = 1 Or CKSw = 0 Then
                ' TekSw is stored before the TekPit step below, which reads the value just stored.
                ' In store mode TekPit therefore always follows the buttons on screen. In check
                ' mode it follows the old value whenever this comparison fails.
                mdl変数IO設計条件外力.TekSw = 1
            Else
                GetValue = 1
            End If

        ElseIf RadioPitch30.Checked = True Then
            ' RadioPitch30 is tested only when RadioPitch25 is not checked, so if both were
            ' checked the first test wins and TekSw becomes 1.
            If mdl変数IO設計条件外力.TekSw = 2 Or CKSw = 0 Then
                mdl変数IO設計条件外力.TekSw = 2

            Else
                GetValue = 1
            End If
        Else
            ' The third value comes from the Else, so a form with no pitch button checked also
            ' stores 3 and later gets a TekPit of 20.
            If mdl変数IO設計条件外力.TekSw = 3 Or CKSw = 0 Then
                mdl変数IO設計条件外力.TekSw = 3
            Else
                GetValue = 1
            End If
        End If

        ' TekPit is derived from the stored TekSw on every call, in both modes, after TekSw has
        ' been handled. TekSw 1 gives 25 and TekSw 3 gives 20. TekSw 2 gives 30, unless
        ' Hensu.SeaportSw is above 0.1; then that value is used directly, e.g. SeaportSw = 27.5
        ' gives TekPit = 27.5.
        If mdl変数IO設計条件外力.TekSw = 1 Then
            ' In check mode a mismatched TekSw keeps its old value, and TekPit is then derived
            ' from that old value, not from the buttons. TekPit is overwritten on every call
            ' either way.
            mdl変数IO設計条件外力.TekPit = 25
        ElseIf mdl変数IO設計条件外力.TekSw = 2 Then
            mdl変数IO設計条件外力.TekPit = 30
            ' SeaportSw is read here but not stored. A SeaportSw of exactly 0.1 or below keeps the
            ' 30. Example: SeaportSw = 0.1 gives 30, while SeaportSw = 0.2 gives TekPit = 0.2.
            If (Hensu.SeaportSw > 0.1) Then
                mdl変数IO設計条件外力.TekPit = Hensu.SeaportSw
            End If
        Else
            ' Every TekSw other than 1 and 2 lands here, so a stored 0 or 4 also gives a TekPit of
            ' 20.
            mdl変数IO設計条件外力.TekPit = 20
        End If


        'MomentVN=6 or 8
        If RadioMDiv6.Checked = True Then
            ' MomentVN holds 6 or 8 itself, not an index. Any state other than RadioMDiv6 checked
            ' stores 8.
            If mdl変数IO設計条件外力.MomentVN = 6 Or CKSw = 0 Then
                ' MomentVN is not read again in this method. Only RadioMDiv6 is tested by name, so
                ' the value 8 covers every other state of the group.
                mdl変数IO設計条件外力.MomentVN = 6
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.MomentVN = 8 Or CKSw = 0 Then
                mdl変数IO設計条件外力.MomentVN = 8
            Else
                GetValue = 1
            End If
        End If


        'Combo上限選択

        If Combo上限.SelectedIndex = mdl変数IO設計条件外力.KMax Or CKSw = 0 Then
            ' The selected list position is stored, not the item text, so reordering the list
            ' items changes what saved KMax and KMin values mean. SelectedIndex is -1 when nothing
            ' is selected.
            mdl変数IO設計条件外力.KMax = Combo上限.SelectedIndex
        Else
            ' KMax and KMin are compared as list positions. With nothing selected, -1 is stored in
            ' store mode and compared in check mode, so it counts as a value like any other.
            GetValue = 1
        End If

        'Combo下限選択

        If Combo下限.SelectedIndex = mdl変数IO設計条件外力.KMin Or CKSw = 0 Then
            ' The two combo boxes are read independently. Nothing here checks that KMin does not
            ' exceed KMax.
            mdl変数IO設計条件外力.KMin = Combo下限.SelectedIndex
        Else
            GetValue = 1
        End If

        '土区分名称
        If txtSName0.Text = mdl変数IO設計条件外力.H1Name(0) Or CKSw = 0 Then
            ' The names are taken in screen order, txtSName0 to txtSName8. Boxes 0 to 3 fill
            ' H1Name(0) to H1Name(3), boxes 4 and 5 fill H2Name, and boxes 6 and 7 fill H3Name.
            mdl変数IO設計条件外力.H1Name(0) = txtSName0.Text
        Else
            GetValue = 1
        End If

        If txtSName1.Text = mdl変数IO設計条件外力.H1Name(1) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H1Name(1) = txtSName1.Text
        Else
            GetValue = 1
        End If

        If txtSName2.Text = mdl変数IO設計条件外力.H1Name(2) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H1Name(2) = txtSName2.Text
        Else
            GetValue = 1
        End If

        If txtSName3.Text = mdl変数IO設計条件外力.H1Name(3) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H1Name(3) = txtSName3.Text
        Else
            GetValue = 1
        End If

        ' H2Name(0) and H2Name(1) come from boxes 4 and 5, and the H3 names below come from boxes
        ' 6 and 7. Both arrays are filled only at indices 0 and 1.
        If txtSName4.Text = mdl変数IO設計条件外力.H2Name(0) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H2Name(0) = txtSName4.Text
        Else
            GetValue = 1
        End If

        If txtSName5.Text = mdl変数IO設計条件外力.H2Name(1) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H2Name(1) = txtSName5.Text
        Else
            GetValue = 1
        End If

        ' The soil names are compared as exact text, so changing only letter spacing or adding a
        ' trailing blank counts as a difference.
        If txtSName6.Text = mdl変数IO設計条件外力.H3Name(0) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H3Name(0) = txtSName6.Text
        Else
            GetValue = 1
        End If

        If txtSName7.Text = mdl変数IO設計条件外力.H3Name(1) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H3Name(1) = txtSName7.Text
        Else
            GetValue = 1
        End If

        ' The last box goes to H1Name(4), after the H2 and H3 names, not next to the other H1
        ' names.
        If txtSName8.Text = mdl変数IO設計条件外力.H1Name(4) Or CKSw = 0 Then
            mdl変数IO設計条件外力.H1Name(4) = txtSName8.Text
        Else
            GetValue = 1
        End If


        'モーメント分担　波の山M
        If txtMj波の山M.Text = mdl変数IO設計条件外力.Mj波の山M Or CKSw = 0 Then
            ' These four moment-share fields are compared and stored straight from the text, with
            ' no Val and no funMarume, unlike the numeric boxes around them.
            mdl変数IO設計条件外力.Mj波の山M = txtMj波の山M.Text
        Else
            GetValue = 1
        End If

        'モーメント分担　波の谷M
        If txtMj波の谷M.Text = mdl変数IO設計条件外力.Mj波の谷M Or CKSw = 0 Then
            ' Each of the four moment-share fields is tested on its own. A change to one of them
            ' does not affect the others.
            mdl変数IO設計条件外力.Mj波の谷M = txtMj波の谷M.Text
        Else
            GetValue = 1
        End If

        'モーメント分担　波の山Ｓ
        If TxtMj波の山S.Text = mdl変数IO設計条件外力.Mj波の山S Or CKSw = 0 Then
            mdl変数IO設計条件外力.Mj波の山S = TxtMj波の山S.Text
        Else
            GetValue = 1
        End If

        'モーメント分担　波の谷Ｓ
        If TxtMj波の谷S.Text = mdl変数IO設計条件外力.Mj波の谷S Or CKSw = 0 Then
            mdl変数IO設計条件外力.Mj波の谷S = TxtMj波の谷S.Text
        Else
            GetValue = 1
        End If

        'MaruSw
        If RadioMaruSw0.Checked = True Then
            ' MaruSw holds 0 or 1. Any state other than RadioMaruSw0 checked stores 1.
            If mdl変数IO設計条件外力.MaruSw = 0 Or CKSw = 0 Then
                ' MaruSw is not read again in this method. Both the store and the check go by
                ' RadioMaruSw0 alone.
                mdl変数IO設計条件外力.MaruSw = 0
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.MaruSw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.MaruSw = 1
            Else
                GetValue = 1
            End If
        End If

        'GroupBoxKetaSw:有効桁数
        'KetaKSw=2:2桁
        'KetaKSw=3:3桁
        If RadioKetaK2.Checked = True Then

            ' KetaKSw and KetaMSw hold the digit count itself, 2 or 3, not a zero-based index.
            If mdl変数IO設計条件外力.KetaKSw = 2 Or CKSw = 0 Then
                mdl変数IO設計条件外力.KetaKSw = 2
            Else
                GetValue = 1
            End If

        Else

            ' With RadioKetaK2 unchecked, 3 is stored. This includes the case where no digit
            ' button of the group is checked.
            If mdl変数IO設計条件外力.KetaKSw = 3 Or CKSw = 0 Then
                mdl変数IO設計条件外力.KetaKSw = 3
            Else
                GetValue = 1
            End If
        End If

        'KetaMSw=2:2桁
        'KetaMSw=3:3桁
        If RadioKetaM2.Checked = True Then
            ' KetaMSw follows the same rule as KetaKSw on its own: RadioKetaM2 checked stores 2,
            ' and any other state stores 3.
            If mdl変数IO設計条件外力.KetaMSw = 2 Or CKSw = 0 Then
                mdl変数IO設計条件外力.KetaMSw = 2
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.KetaMSw = 3 Or CKSw = 0 Then
                mdl変数IO設計条件外力.KetaMSw = 3
            Else
                GetValue = 1
            End If
        End If

        ' DammyRadio holds the buttons of one group at a time, indexed by the value each button
        ' stands for, so the loop counter is stored directly. Slots 0 to 5 cover every group
        ' below. A slot that is not reassigned for a group still holds a button from an earlier
        ' group, so each loop must cover exactly the slots set for it.
        ReDim DammyRadio(5)

        ' cCt is both the loop counter and the value stored, so each group's buttons must sit in
        ' the DammyRadio slots equal to their values. A button placed one slot off would store a
        ' wrong switch value without any error.
        Dim cCt As Integer
        '壁換算Sw=1:壁前面=前壁内側(標準）
        '壁換算Sw=2:壁前面=底版幅の1/2
        '壁換算Sw=3:壁前面=底版幅の1/2 :杭打設あり
        DammyRadio(1) = Radio壁換算Sw1
        DammyRadio(2) = Radio壁換算Sw2
        DammyRadio(3) = Radio壁換算Sw3

        '---------------
        For cCt = 1 To 3
            ' If no button in the group is checked, the stored value is left alone and no
            ' difference is reported.
            If DammyRadio(cCt).Checked = True Then
                ' If two buttons of one group were both checked, a store pass would write each in
                ' turn and leave the higher index. A check pass would compare both against the
                ' same stored value, so at least one would raise the flag.
                If mdl変数IO設計条件外力.壁換算Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.壁換算Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        '----------------

        '幅Sw=1:全体幅か底版幅
        '幅Sw=2:海側底版幅(標準)
        '幅Sw=3:杭打設あり

        DammyRadio(1) = Radio幅Sw1
        ' DammyRadio(1) to (3) are overwritten for this group. Slots 0, 4 and 5 are still Nothing
        ' here after the ReDim, and this loop does not read them.
        DammyRadio(2) = Radio幅Sw2
        DammyRadio(3) = Radio幅Sw3
        '-----------------
        For cCt = 1 To 3
            ' With none of the three buttons checked, the loop does nothing, so 幅Sw keeps its
            ' value in both modes. Unlike the two-state pairs above, there is no Else default.
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.幅Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.幅Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '荷重比較SSw=1　全体幅か底版幅との大小を比べる
        '荷重比較SSw=2 全体幅に統一する

        DammyRadio(1) = Radio荷重比較SSw1
        ' 荷重比較SSw takes three values. Slots 1 to 3 are reassigned, so no button from the 幅Sw group
        ' is read here.
        DammyRadio(2) = Radio荷重比較SSw2
        DammyRadio(3) = Radio荷重比較SSw3
        '--------------
        For cCt = 1 To 3
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.荷重比較SSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.荷重比較SSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '波荷重Sw=1:第１法線直角方向
        '波荷重Sw=2:波の流向きに合わせる
        DammyRadio(1) = Radio波荷重Sw1
        ' Only slots 1 and 2 are refreshed. Slot 3 still holds Radio荷重比較SSw3 from the previous
        ' group, and it is not read because the loop stops at 2.
        DammyRadio(2) = Radio波荷重Sw2
        '----------------------
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.波荷重Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.波荷重Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        'ふたSw=1:ふた有り
        'ふたSw=2:ふた無し

        DammyRadio(1) = RadioふたSw1
        DammyRadio(2) = RadioふたSw2

        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.ふたSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.ふたSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        'λSw

        DammyRadio(1) = RadioλSw1
        DammyRadio(2) = RadioλSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.λSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.λSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '四辺Sw=1～5
        DammyRadio(1) = Radio四辺Sw1
        ' Slots 4 and 5 are set for the first time here. Until now they were Nothing after the
        ' ReDim, so no earlier loop could have gone past slot 3.
        DammyRadio(2) = Radio四辺Sw2
        DammyRadio(3) = Radio四辺Sw3
        DammyRadio(4) = Radio四辺Sw4
        DammyRadio(5) = Radio四辺Sw5
        ' 四辺Sw runs from 1 to 5; this is the only group that uses slot 5.
        For cCt = 1 To 5
            ' Values 1 to 5 map to Radio四辺Sw1 to Radio四辺Sw5. A stored value outside that range is
            ' replaced only when one of the five is checked in store mode.
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.四辺Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.四辺Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        '-----------------------------

        '補正Sw=1,2
        DammyRadio(1) = Radio補正Sw1
        DammyRadio(2) = Radio補正Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.補正Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.補正Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        '荷重比較TSw=1～3

        DammyRadio(1) = Radio荷重比較TSw1
        ' 荷重比較TSw takes values 1 to 3. Slots 4 and 5 still hold Radio四辺Sw4 and Radio四辺Sw5, and the
        ' loop bound keeps them out.
        DammyRadio(2) = Radio荷重比較TSw2
        DammyRadio(3) = Radio荷重比較TSw3
        For cCt = 1 To 3
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.荷重比較TSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.荷重比較TSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '凸TSw=1～4

        DammyRadio(1) = Radio凸TSw1
        ' 凸TSw and 凸FSw each use four slots. Slot 5 still holds Radio四辺Sw5, but both loops stop at
        ' 4.
        DammyRadio(2) = Radio凸TSw2
        DammyRadio(3) = Radio凸TSw3
        DammyRadio(4) = Radio凸TSw4
        For cCt = 1 To 4
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.凸TSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.凸TSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        '凸FSw=1～4
        DammyRadio(1) = Radio凸FSw1
        DammyRadio(2) = Radio凸FSw2
        DammyRadio(3) = Radio凸FSw3
        DammyRadio(4) = Radio凸FSw4
        For cCt = 1 To 4
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.凸FSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.凸FSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        '底換算Sw=0,1
        DammyRadio(0) = Radio底換算Sw0
        ' Groups valued 0 and 1 start at slot 0. Slot 2 still holds a button from an earlier group
        ' but is not read here.
        DammyRadio(1) = Radio底換算Sw1
        ' This loop starts at 0 because the stored values are 0 and 1. Slot 0 was Nothing until
        ' just above, so any group that counts from 0 must assign slot 0 before its loop.
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.底換算Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.底換算Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '摩Sw=1,2

        DammyRadio(1) = Radio摩Sw1
        ' Slot 0 now holds Radio底換算Sw0, left from the group above. This group counts from 1, so
        ' that button is not read.
        DammyRadio(2) = Radio摩Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.摩Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.摩Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '摩完底Sw=0,1

        DammyRadio(0) = Radio摩完底Sw0
        DammyRadio(1) = Radio摩完底Sw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.摩完底Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.摩完底Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'FSSw=1～3
        DammyRadio(1) = RadioFSSw1
        ' FSSw takes 1 to 3. Slot 0 still holds Radio摩完底Sw0 from above, and the loop starting at 1
        ' leaves it unread.
        DammyRadio(2) = RadioFSSw2
        DammyRadio(3) = RadioFSSw3
        For cCt = 1 To 3
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.FSSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.FSSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        '底配筋順Sw=1,2
        DammyRadio(1) = Radio底配筋順Sw1
        DammyRadio(2) = Radio底配筋順Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.底配筋順Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.底配筋順Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'FuDSw=0,1

        DammyRadio(0) = RadioFuDSw0
        DammyRadio(1) = RadioFuDSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.FuDSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.FuDSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'NukeKSw=1,2
        DammyRadio(1) = RadioNukeKSw1
        DammyRadio(2) = RadioNukeKSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.NukeKSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.NukeKSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'NukeRSw=1,2
        DammyRadio(1) = RadioNukeRSw1
        DammyRadio(2) = RadioNukeRSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.NukeRSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.NukeRSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'NukeL2Sw=0,1
        DammyRadio(0) = RadioNukeL2Sw0
        ' NukeL2Sw counts from 0. Both of its slots are reassigned, so the NukeRSw buttons left in
        ' slots 1 and 2 do not leak into this loop.
        DammyRadio(1) = RadioNukeL2Sw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.NukeL2Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.NukeL2Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '側MSw=1,2

        DammyRadio(1) = Radio側MSw1
        DammyRadio(2) = Radio側MSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.側MSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.側MSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '内部水圧Sw=0:内部水圧なし
        '内部水圧Sw=1:内部水圧あり
        DammyRadio(0) = Radio内部水圧Sw0
        DammyRadio(1) = Radio内部水圧Sw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.内部水圧Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.内部水圧Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'LySelSw=0～2
        DammyRadio(0) = RadioLySelSw0
        ' LySelSw is the first group that counts from 0 with three values, so slots 0 to 2 are all
        ' reassigned before the loop.
        DammyRadio(1) = RadioLySelSw1
        DammyRadio(2) = RadioLySelSw2
        For cCt = 0 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.LySelSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.LySelSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        ' The stored value is SelectedIndex, written into element 2 only. Other elements of these
        ' arrays are not touched here.
        If mdl変数IO設計条件外力.LySelNum1(2) = ComboLy1_8.SelectedIndex Or CKSw = 0 Then
            ' ComboLy1_8 fills LySelNum1(2), ComboLy1_8Y fills LySelNum1Y(2), and ComboLyA_H fills
            ' LySelNumA(2). Each is compared as a whole-number list position, with no tolerance.
            mdl変数IO設計条件外力.LySelNum1(2) = ComboLy1_8.SelectedIndex
        Else
            GetValue = 1
        End If

        ' An empty selection in ComboLy1_8Y gives -1, which is stored like any other position.
        If mdl変数IO設計条件外力.LySelNum1Y(2) = ComboLy1_8Y.SelectedIndex Or CKSw = 0 Then
            mdl変数IO設計条件外力.LySelNum1Y(2) = ComboLy1_8Y.SelectedIndex
        Else
            GetValue = 1
        End If

        ' LySelNumA(2) is read whatever LySelSw holds; the three combo boxes are stored
        ' independently of the radio group above them.
        If mdl変数IO設計条件外力.LySelNumA(2) = ComboLyA_H.SelectedIndex Or CKSw = 0 Then
            mdl変数IO設計条件外力.LySelNumA(2) = ComboLyA_H.SelectedIndex
        Else
            GetValue = 1
        End If

        'NukeWLXYSw=0:X方向の入力行
        'NukeWLXYSw=1:Y方向の入力行
        DammyRadio(0) = RadioNukeWLXYSw0
        DammyRadio(1) = RadioNukeWLXYSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.NukeWLXYSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.NukeWLXYSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        ' ComboBox27 feeds NukeWSelNumA(1) and ComboBox4 feeds NukeWSelNum1(1); only element 1 is
        ' written.
        If mdl変数IO設計条件外力.NukeWSelNumA(1) = ComboBox27.SelectedIndex Or CKSw = 0 Then
            ' As with the other combo boxes, -1 stands for no selection and is stored or compared
            ' as it is.
            mdl変数IO設計条件外力.NukeWSelNumA(1) = ComboBox27.SelectedIndex
        Else
            GetValue = 1
        End If

        If mdl変数IO設計条件外力.NukeWSelNum1(1) = ComboBox4.SelectedIndex Or CKSw = 0 Then
            ' NukeWSelNum1(1) is read whatever NukeWLXYSw holds, so both the X row and the Y row
            ' choices are kept.
            mdl変数IO設計条件外力.NukeWSelNum1(1) = ComboBox4.SelectedIndex
        Else
            GetValue = 1
        End If

        'NukeWLxAveSw=0,1
        If CheckNukeWLxAveSw.Checked = True Then
            ' NukeWLxAveSw takes 1 when the box is checked and 0 otherwise.
            If mdl変数IO設計条件外力.NukeWLxAveSw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.NukeWLxAveSw = 1
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.NukeWLxAveSw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.NukeWLxAveSw = 0
            Else
                GetValue = 1
            End If
        End If

        ' There are twenty slots, one per CheckH3Sw box. Slots 0 to 3 are reused later for the
        ' CheckBoxDoSw boxes.
        ReDim DammyCheck(19)

        ' cXT serves as the counter for several later loops over boxes and tables. Each loop sets
        ' its own start value, so nothing carries over from one loop to the next.
        Dim cXT As Integer
        'H3Sw
        Dim H3Work As Long

        Dim CName As String

        ' Boxes are looked up by name inside GroupBoxH3. They must be named CheckH3Sw0 to
        ' CheckH3Sw19 and be direct children of that group. Otherwise the lookup gives Nothing and
        ' reading Checked throws.
        For cXT = 0 To 19
            CName = "CheckH3Sw" & cXT
            ' GroupBoxH3.Controls returns a Control, which is narrowed to CheckBox when it is
            ' assigned. A control of another type carrying one of these names would fail at this
            ' assignment.
            DammyCheck(cXT) = GroupBoxH3.Controls(CName)
        Next

        ' The mask is reset before packing, so it holds only the boxes read in this call.
        H3Work = 0
        For cXT = 0 To 19
            If DammyCheck(cXT).Checked = True Then
                ' Packs the twenty boxes into one bit mask, with box n giving bit n. Example:
                ' boxes 0, 3 and 5 checked give 1 + 8 + 32 = 41. All twenty checked give 1048575,
                ' well within Long.
                H3Work = H3Work + 2 ^ cXT
            End If
        Next

        ' The whole mask is compared at once, so a change to any number of boxes counts as one
        ' difference.
        If H3Work = mdl変数IO設計条件外力.H3Sw Or CKSw = 0 Then
            ' H3Sw holds the whole mask. Example: with only boxes 1 and 19 checked, H3Work = 2 +
            ' 524288 = 524290.
            mdl変数IO設計条件外力.H3Sw = H3Work
        Else
            GetValue = 1
        End If

        '水の比重
        'ZoSw = 1,2
        DammyRadio(1) = RadioZoSw1
        ' ZoSw counts from 1. Slot 0 still holds a button from an earlier group and is not read.
        DammyRadio(2) = RadioZoSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.ZoSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.ZoSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'MojiSw = 1,2
        DammyRadio(1) = RadioMojiSw1
        DammyRadio(2) = RadioMojiSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.MojiSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.MojiSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'YokoSw = 0,1
        DammyRadio(0) = RadioYokoSw0
        ' YokoSw counts from 0, so both slots 0 and 1 are replaced before its loop.
        DammyRadio(1) = RadioYokoSw1

        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.YokoSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.YokoSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'TeiZuSw = 0,1

        DammyRadio(0) = RadioTeiZuSw0
        DammyRadio(1) = RadioTeiZuSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.TeiZuSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.TeiZuSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        ' DammyTxtEx is local to this method, unlike DammyTxt, and is sized to the eight boxes of
        ' one Extra自重改 column.
        Dim DammyTxtEx() As TextBox
        ' Slots 0 to 7 map to the A to H boxes for column 0 of Extra自重改, and then to the 1 to 8
        ' boxes for column 1.
        ReDim DammyTxtEx(7)

        DammyTxtEx(0) = TxtExtraA
        DammyTxtEx(1) = TxtExtraB
        DammyTxtEx(2) = TxtExtraC
        DammyTxtEx(3) = TxtExtraD
        DammyTxtEx(4) = TxtExtraE
        DammyTxtEx(5) = TxtExtraF
        DammyTxtEx(6) = TxtExtraG
        DammyTxtEx(7) = TxtExtraH

        For cCt = 0 To 7
            ' Extra自重改 is indexed as (row, column): the lettered boxes fill rows 0 to 7 of column
            ' 0, and the numbered boxes fill the same rows of column 1.
            If (Abs(mdl変数IO設計条件外力.Extra自重改(cCt, 0) - Val(DammyTxtEx(cCt).Text) _
                    ) < Ds) Or CKSw = 0 Then
                mdl変数IO設計条件外力.Extra自重改(cCt, 0) = funMarume(Val(DammyTxtEx(cCt).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxtEx(0) = TxtExtra1
        DammyTxtEx(1) = TxtExtra2
        DammyTxtEx(2) = TxtExtra3
        DammyTxtEx(3) = TxtExtra4
        DammyTxtEx(4) = TxtExtra5
        DammyTxtEx(5) = TxtExtra6
        DammyTxtEx(6) = TxtExtra7
        DammyTxtEx(7) = TxtExtra8
        For cCt = 0 To 7
            ' This second loop compares against column 1, so the A to H boxes and the 1 to 8 boxes
            ' never mix even though they share the same eight slots.
            If (Abs(mdl変数IO設計条件外力.Extra自重改(cCt, 1) - Val(DammyTxtEx(cCt).Text) _
                    ) < Ds) Or CKSw = 0 Then
                mdl変数IO設計条件外力.Extra自重改(cCt, 1) = funMarume(Val(DammyTxtEx(cCt).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        '衝撃波荷重
        If ChkSyoGekiSw.Checked = False Then
            ' The impact wave flags are kept in HensuVer2, not in the main design data. Unchecked
            ' stores 0 and checked stores 1.
            If HensuVer2.SyoGekiSw = 0 Or CKSw = 0 Then
                HensuVer2.SyoGekiSw = 0
            Else
                GetValue = 1
            End If
        Else
            If HensuVer2.SyoGekiSw = 1 Or CKSw = 0 Then
                HensuVer2.SyoGekiSw = 1
            Else
                GetValue = 1
            End If
        End If

        '衝撃波荷重(短期安全率用)
        If ChkSyogekiTankiSw.Checked = False Then
            ' SyogekiTankiSw is read separately from SyoGekiSw. Nothing here ties the two boxes
            ' together, so either can be 1 while the other is 0.
            If HensuVer2.SyogekiTankiSw = 0 Or CKSw = 0 Then
                HensuVer2.SyogekiTankiSw = 0
            Else
                GetValue = 1
            End If
        Else
            If HensuVer2.SyogekiTankiSw = 1 Or CKSw = 0 Then
                HensuVer2.SyogekiTankiSw = 1
            Else
                GetValue = 1
            End If
        End If

        '衝撃力
        ' TxtSyogekiP1.Text
        If Abs(HensuVer2.SyogekiP(1) - Val(TxtSyogekiP1.Text) _
                ) < Ds Or CKSw = 0 Then
            ' SyogekiP(1) and SyogekiP(2) are the only impact forces read here. Index 0 is left as
            ' it is.
            HensuVer2.SyogekiP(1) = funMarume(Val(TxtSyogekiP1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtSyogekiP2.Text
        If Abs(HensuVer2.SyogekiP(2) - Val(TxtSyogekiP2.Text) _
                ) < Ds Or CKSw = 0 Then
            ' SyogekiP(2) is stored whether or not the impact wave boxes above are checked, so
            ' both force values are kept even when impact loading is switched off.
            HensuVer2.SyogekiP(2) = funMarume(Val(TxtSyogekiP2.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        'gKOK(1)～(4)
        ' TxtKOK1.Text
        If Abs(mdl変数IO設計条件外力.gKOK(1) - Val(TxtKOK1.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gKOK(1) and gKOK(2) go through funMarume with 0.1, and gKOK(3) and gKOK(4) with
            ' 0.01. Index 0 is not set here.
            mdl変数IO設計条件外力.gKOK(1) = funMarume(Val(TxtKOK1.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' TxtKOK2.Text
        If Abs(mdl変数IO設計条件外力.gKOK(2) - Val(TxtKOK2.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.gKOK(2) = funMarume(Val(TxtKOK2.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' TxtKOK3.Text
        If Abs(mdl変数IO設計条件外力.gKOK(3) - Val(TxtKOK3.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gKOK(3) and gKOK(4) are still compared with Ds, although they go through funMarume
            ' with the coarser 0.01.
            mdl変数IO設計条件外力.gKOK(3) = funMarume(Val(TxtKOK3.Text), 0.01, 0)
        Else
            GetValue = 1
        End If


        ' TxtKOK4.Text
        If Abs(mdl変数IO設計条件外力.gKOK(4) - Val(TxtKOK4.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.gKOK(4) = funMarume(Val(TxtKOK4.Text), 0.01, 0)
        Else
            GetValue = 1
        End If

        '据付Sw=1,2
        DammyRadio(1) = Radio据付Sw1
        DammyRadio(2) = Radio据付Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.据付Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.据付Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        '静Sw=1,2

        DammyRadio(1) = Radio静Sw1
        ' 静Sw counts from 1. Slot 0 still holds an earlier button that this loop does not read.
        DammyRadio(2) = Radio静Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.静Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.静Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next
        ' txtFyk.Text
        If Abs(mdl変数IO設計条件外力.Fyk - Val(txtFyk.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Material strengths go through funMarume with 0.1.
            mdl変数IO設計条件外力.Fyk = funMarume(Val(txtFyk.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'txtFuk.Text
        If Abs(mdl変数IO設計条件外力.Fuk - Val(txtFuk.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.Fuk = funMarume(Val(txtFuk.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'txtFck.Text
        If Abs(mdl変数IO設計条件外力.FCK - Val(txtFck.Text) _
                ) < Ds Or CKSw = 0 Then
            ' FCK is read from txtFck with the same 0.1 argument as Fyk and Fuk, and all three are
            ' compared with Ds.
            mdl変数IO設計条件外力.FCK = funMarume(Val(txtFck.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' txtWkSoto.Text
        If Abs(mdl変数IO設計条件外力.WkSoto - Val(txtWkSoto.Text) _
                ) < Ds Or CKSw = 0 Then
            ' The two unit weights use a finer funMarume argument, 0.0001.
            mdl変数IO設計条件外力.WkSoto = funMarume(Val(txtWkSoto.Text), 0.0001, 0)
        Else
            GetValue = 1
        End If

        ' txtWkUti.Text
        If Abs(mdl変数IO設計条件外力.WkUti - Val(txtWkUti.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.WkUti = funMarume(Val(txtWkUti.Text), 0.0001, 0)
        Else
            GetValue = 1
        End If

        ' txtEΦS0
        If Abs(mdl変数IO設計条件外力.EφS(0) - Val(txtEΦS0.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            ' These values use a 1e-9 tolerance instead of Ds and a funMarume argument of 1e-8. A
            ' difference smaller than 1e-9 is not reported.
            mdl変数IO設計条件外力.EφS(0) = funMarume(Val(txtEΦS0.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If

        ' txtEΦS1
        If Abs(mdl変数IO設計条件外力.EφS(1) - Val(txtEΦS1.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            mdl変数IO設計条件外力.EφS(1) = funMarume(Val(txtEΦS1.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If

        'txtEΦT0
        If Abs(mdl変数IO設計条件外力.EφT(0) - Val(txtEΦT0.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            ' EφT(0) and EφT(1) follow the same 1e-9 tolerance as EφS, from boxes ending in 0 and
            ' 1.
            mdl変数IO設計条件外力.EφT(0) = funMarume(Val(txtEΦT0.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If

        'txtEΦT1
        If Abs(mdl変数IO設計条件外力.EφT(1) - Val(txtEΦT1.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            mdl変数IO設計条件外力.EφT(1) = funMarume(Val(txtEΦT1.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If

        ' txtEΦF
        If Abs(mdl変数IO設計条件外力.EφF - Val(txtEΦF.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            ' EφF and EφK are single values, unlike the paired EφS and EφT, and share the same
            ' 1e-9 tolerance.
            mdl変数IO設計条件外力.EφF = funMarume(Val(txtEΦF.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If

        ' txtEΦK
        If Abs(mdl変数IO設計条件外力.EφK - Val(txtEΦK.Text) _
                ) < 0.000000001 Or CKSw = 0 Then
            mdl変数IO設計条件外力.EφK = funMarume(Val(txtEΦK.Text), 0.00000001, 0)
        Else
            GetValue = 1
        End If


        ' txtEs 鋼の弾性係数
        If Abs(mdl変数IO設計条件外力.Es - Val(txtEs.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Both elastic moduli go through funMarume with 0.1 and are compared with Ds.
            mdl変数IO設計条件外力.Es = funMarume(Val(txtEs.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' txtEc コンクリートの弾性係数
        If Abs(mdl変数IO設計条件外力.Ec - Val(txtEc.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.Ec = funMarume(Val(txtEc.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        '米Sw=0～2
        DammyRadio(0) = Radio米Sw0
        ' 米Sw counts from 0 with three buttons, so all of slots 0 to 2 are reassigned before this
        ' loop.
        DammyRadio(1) = Radio米Sw1
        DammyRadio(2) = Radio米Sw2
        For cCt = 0 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.米Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.米Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'TxtZseSeigenti.Text
        If Abs(mdl変数IO設計条件外力.ZseSeigenti - Val(TxtZseSeigenti.Text) _
                ) < Ds Or CKSw = 0 Then
            ' ZseSeigenti goes through funMarume with 0.1 and is compared with Ds, like the
            ' material strengths above.
            mdl変数IO設計条件外力.ZseSeigenti = funMarume(Val(TxtZseSeigenti.Text), 0.1, 0)
        Else
            GetValue = 1
        End If


        'TxtNewK2_0.Text NewK2(0)
        If Abs(mdl変数IO設計条件外力.NewK2(0) - Val(TxtNewK2_0.Text) _
                ) < Ds Or CKSw = 0 Then
            ' NewK2(0) and NewK2(1) come from TxtNewK2_0 and TxtNewK2_1, both at 0.1.
            mdl変数IO設計条件外力.NewK2(0) = funMarume(Val(TxtNewK2_0.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'TxtNewK2_1.Text NewK2(1)
        If Abs(mdl変数IO設計条件外力.NewK2(1) - Val(TxtNewK2_1.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.NewK2(1) = funMarume(Val(TxtNewK2_1.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'CSw=1,2
        DammyRadio(1) = RadioCSw1
        ' CSw counts from 1. Slot 2 is refreshed, and slot 0 still holds Radio米Sw0 but is not
        ' read.
        DammyRadio(2) = RadioCSw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.CSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.CSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '交Sw=1:「交」 2:「斜」

        DammyRadio(1) = Radio交Sw1
        ' 交Sw counts from 1 and takes 1 or 2.
        DammyRadio(2) = Radio交Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.交Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.交Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'φSw=1～3
        DammyRadio(1) = RadioΦSw1
        DammyRadio(2) = RadioΦSw2
        DammyRadio(3) = RadioΦSw3
        For cCt = 1 To 3
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.φSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.φSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '鉄Sw=1,2
        DammyRadio(1) = Radio鉄Sw1
        DammyRadio(2) = Radio鉄Sw2

        ' 鉄Sw counts from 1. Slots 0 and 3 still hold buttons from earlier groups and are not
        ' read.
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.鉄Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.鉄Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        'K2Sw=0:内部土と背後土が接している
        DammyRadio(0) = RadioK2Sw0
        'K2Sw=1:内部土と背後土が接していない
        DammyRadio(1) = RadioK2Sw1

        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.K2Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.K2Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        ' This test uses less-or-equal with 1e-9, while the stored value goes through funMarume
        ' with 0.01.
        If Abs(mdl変数IO設計条件外力.K2Value - Val(TxtK2Value.Text) _
                ) <= 0.000000001 Or CKSw = 0 Then
            ' K2Value is stored whatever K2Sw holds; the two are independent inputs here.
            mdl変数IO設計条件外力.K2Value = funMarume(Val(TxtK2Value.Text), 0.01, 0)
        Else
            GetValue = 1
        End If


        'GroupBoxHDSw
        DammyRadio(0) = RadioHDSw0
        DammyRadio(1) = RadioHDSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.HDSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.HDSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'GroupBoxHD_HSw
        DammyRadio(0) = RadioHD_HSw0
        ' HD_HSw counts from 0 and is read whatever HDSw holds.
        DammyRadio(1) = RadioHD_HSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.HD_HSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.HD_HSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        '底永続検討Sw
        DammyRadio(0) = Radio底永続検討Sw0
        ' 底永続検討Sw counts from 0. Both of its slots are replaced before the loop.
        DammyRadio(1) = Radio底永続検討Sw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.底永続検討Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.底永続検討Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'MHoseiSw=0～2
        DammyRadio(0) = RadioMHoseiSw0
        ' MHoseiSw and せん断Sw are three-valued groups starting at 0, and each reassigns slots 0 to
        ' 2 before its loop.
        DammyRadio(1) = RadioMHoseiSw1
        DammyRadio(2) = RadioMHoseiSw2
        For cCt = 0 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.MHoseiSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.MHoseiSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'せん断Sw=0～2
        DammyRadio(0) = Radioせん断Sw0
        DammyRadio(1) = Radioせん断Sw1
        DammyRadio(2) = Radioせん断Sw2
        For cCt = 0 To 2
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.せん断Sw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.せん断Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next


        ''----寸法･潮位------------------
        ' gKJotan（潮位差）

        If Abs(gKJotan - Val(txtKJotan.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gKJotan, gYJotan and gKKatan are module values outside the shared design data.
            gKJotan = funMarume(Val(txtKJotan.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gYJotan （潮位差）
        If Abs(gYJotan - Val(txtYJotan.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gYJotan is read even when SlitSw is 0 and it is not the copy used, so both tide
            ' differences are always kept.
            gYJotan = funMarume(Val(txtYJotan.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' gUsedYJotan is chosen after SlitSw and both tide differences have been handled, in both
        ' modes. SlitSw 0 uses gKJotan; any other value uses gYJotan. If this ran before those
        ' reads, it would copy the values left by the previous call.
        If mdl変数IO設計条件外力.SlitSw = 0 Then
            ' Example: SlitSw 0, gKJotan 1.8 and gYJotan 2.0 give gUsedYJotan 1.8; with SlitSw 1
            ' it becomes 2.0. The copy is made in every call, even when a difference was found
            ' above, and it uses the stored values.
            gUsedYJotan = gKJotan
        Else
            gUsedYJotan = gYJotan
        End If
        'gKKatan
        If Abs(gKKatan - Val(txtKKatan.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gKKatan is read after gUsedYJotan is set and does not feed into it.
            gKKatan = funMarume(Val(txtKKatan.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        '厚さ'''''''''''''''''''''''''
        Dim KU As Integer
        ' gAtu.Mae
        If Abs(gAtu.Mae - Val(txtMae.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Thicknesses are entered and stored in metres, with no scaling.
            gAtu.Mae = funMarume(Val(txtMae.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' gAtu.Kou
        If Abs(gAtu.Kou - Val(txtKou.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Kou and the other gAtu thicknesses are each compared with Ds, so a change of 1 mm,
            ' 0.001, is always reported.
            gAtu.Kou = funMarume(Val(txtKou.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' gAtu.Soku　側壁(m)
        If Abs(gAtu.Soku - Val(TxtSoku.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Soku = funMarume(Val(TxtSoku.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        'gAtu.Kaku
        If Abs(gAtu.Kaku - Val(txtKaku.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gAtu.Kaku is read from txtKaku. Its Y counterpart comes later from txtKakuY.
            gAtu.Kaku = funMarume(Val(txtKaku.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        ' gAtu.Hanti
        If Abs(gAtu.Hanti - Val(txtHanti.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Hanti = funMarume(Val(txtHanti.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        'gAtu.Futa
        If Abs(gAtu.Futa - Val(txtFuta.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Futa = funMarume(Val(txtFuta.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        ' gAtu.Suna　中詰め材(m)
        If Abs(gAtu.Suna - Val(txtSuna.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Suna = funMarume(Val(txtSuna.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' gAtu.Ballast1
        If Abs(gAtu.Ballast1 - Val(txtBallast1.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Ballast1 and Ballast2 are separate members with separate boxes. Neither is checked
            ' against the other.
            gAtu.Ballast1 = funMarume(Val(txtBallast1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' gAtu.Ballast2
        If Abs(gAtu.Ballast2 - Val(txtBallast2.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Ballast2 = funMarume(Val(txtBallast2.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' gAtu.Tei
        If Abs(gAtu.Tei - Val(txtTei.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Tei = funMarume(Val(txtTei.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.Mat

        If Abs(gAtu.Mat - Val(txtMat.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Mat = funMarume(Val(txtMat.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.KouY
        If Abs(gAtu.KouY - Val(txtKouY.Text) _
                ) < Ds Or CKSw = 0 Then
            ' The Y set repeats Kou, Kaku, Futa, Suna and both ballasts, but not Mae, Soku, Hanti,
            ' Tei or Mat. Those five have a single value only.
            gAtu.KouY = funMarume(Val(txtKouY.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.KakuY
        If Abs(gAtu.KakuY - Val(txtKakuY.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.KakuY = funMarume(Val(txtKakuY.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.FutaY
        If Abs(gAtu.FutaY - Val(txtFutaY.Text) _
                ) < Ds Or CKSw = 0 Then
            ' FutaY is independent of Futa, so the two directions can hold different lid
            ' thicknesses.
            gAtu.FutaY = funMarume(Val(txtFutaY.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.SunaY
        If Abs(gAtu.SunaY - Val(txtSunaY.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.SunaY = funMarume(Val(txtSunaY.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        'gAtu.Ballast1Y
        If Abs(gAtu.Ballast1Y - Val(txtBallast1Y.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Ballast1Y = funMarume(Val(txtBallast1Y.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        'gAtu.Ballast2Y
        If Abs(gAtu.Ballast2Y - Val(txtBallast2Y.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.Ballast2Y = funMarume(Val(txtBallast2Y.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'gAtu.FuHaba

        If Abs(gAtu.FuHaba(0, 0) - Val(txtFuHaba0.Text) _
                ) < Ds Or CKSw = 0 Then
            ' FuHaba, FuSen, FuTuke and FuHanti are filled only in row 0. Row 1 is not read from
            ' the screen.
            gAtu.FuHaba(0, 0) = funMarume(Val(txtFuHaba0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' Column 1 of row 0 comes from the box ending in 1. The second index follows the box
        ' suffix, and the first index stays 0.
        If Abs(gAtu.FuHaba(0, 1) - Val(txtFuHaba1.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuHaba(0, 1) = funMarume(Val(txtFuHaba1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' FuSen, FuTuke and FuHanti follow the same (0, suffix) layout as FuHaba.
        If Abs(gAtu.FuSen(0, 0) - Val(txtFuSen0.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuSen(0, 0) = funMarume(Val(txtFuSen0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gAtu.FuSen(0, 1) - Val(txtFuSen1.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuSen(0, 1) = funMarume(Val(txtFuSen1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        If Abs(gAtu.FuTuke(0, 0) - Val(txtFuTuke0.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuTuke(0, 0) = funMarume(Val(txtFuTuke0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gAtu.FuTuke(0, 1) - Val(txtFuTuke1.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuTuke(0, 1) = funMarume(Val(txtFuTuke1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        ' FuHanti(0, 0) and FuHanti(0, 1) come from txtFuHanti0 and txtFuHanti1.
        If Abs(gAtu.FuHanti(0, 0) - Val(txtFuHanti0.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuHanti(0, 0) = funMarume(Val(txtFuHanti0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gAtu.FuHanti(0, 1) - Val(txtFuHanti1.Text) _
                ) < Ds Or CKSw = 0 Then
            gAtu.FuHanti(0, 1) = funMarume(Val(txtFuHanti1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        Dim KU2 As Integer
        '行番号　列番号
        For KU = 0 To 1
            For KU2 = 0 To 1
                ' Futype is rebuilt on every call, in both modes. All four entries are cleared
                ' first, so no type from an earlier call survives.
                gAtu.Futype(KU, KU2) = 0
            Next KU2
        Next KU

        ' This runs after FuHaba has been read. Row 0, entry KU becomes 1 only when FuHaba(0, KU)
        ' exceeds 0.0001, so a width of 0 or a blank box leaves the type at 0. Row 1 always stays
        ' 0.
        For KU = 0 To 1
            ' Example: FuHaba(0, 0) = 0.5 and FuHaba(0, 1) = 0 give Futype(0, 0) = 1 and Futype(0,
            ' 1) = 0. The threshold applies to the stored width, so in check mode an unstored edit
            ' does not change the type.
            If gAtu.FuHaba(0, KU) > 0.0001 Then
                gAtu.Futype(0, KU) = 1
            End If
        Next KU
        '---------------------################

        If RNum1 = GetRNum1() Or CKSw = 0 Then
            ' When storing, GetRNum1 is called twice: once for the comparison and once for the
            ' assignment.
            RNum1 = GetRNum1()
        Else
            ' Plain equality is used here, not a tolerance, so the results of GetRNum1 must match
            ' exactly.
            GetValue = 1
        End If

        ' RNumA follows the same rule as RNum1, with GetRNumA called twice when storing.
        If RNumA = GetRNumA() Or CKSw = 0 Then
            RNumA = GetRNumA()
        Else
            GetValue = 1
        End If
        '_______________________________________________________________

        DammyTxt(0) = TxtRSzA1
        DammyTxt(1) = TxtRSzA2
        DammyTxt(2) = TxtRSzA3
        DammyTxt(3) = TxtRSzA4
        DammyTxt(4) = TxtRSzA5
        DammyTxt(5) = TxtRSzA6
        DammyTxt(6) = TxtRSzA7
        DammyTxt(7) = TxtRSzA8

        ' RSzA, RSz1 and RSz1Y each take eight boxes into indices 0 to 7.
        For cCt = 0 To 7
            ' RSzA, RSz1 and RSz1Y are module arrays outside the shared design data. Slots 0 to 7
            ' of DammyTxt are reused for each set, and slots 8 to 18 are still Nothing at this
            ' point.
            If Abs(RSzA(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                RSzA(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next


        ' The RSz1 boxes replace the RSzA boxes in the same eight slots, so the RSzA loop must
        ' finish before this reassignment.
        DammyTxt(0) = TxtRSz11
        DammyTxt(1) = TxtRSz12
        DammyTxt(2) = TxtRSz13
        DammyTxt(3) = TxtRSz14
        DammyTxt(4) = TxtRSz15
        DammyTxt(5) = TxtRSz16
        DammyTxt(6) = TxtRSz17
        DammyTxt(7) = TxtRSz18

        For cCt = 0 To 7
            If Abs(RSz1(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                RSz1(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next


        ' The RSz1Y set is the third and last use of these slots for RSz arrays.
        DammyTxt(0) = TxtRSz1Y1
        DammyTxt(1) = TxtRSz1Y2
        DammyTxt(2) = TxtRSz1Y3
        DammyTxt(3) = TxtRSz1Y4
        DammyTxt(4) = TxtRSz1Y5
        DammyTxt(5) = TxtRSz1Y6
        DammyTxt(6) = TxtRSz1Y7
        DammyTxt(7) = TxtRSz1Y8
        For cCt = 0 To 7
            If Abs(RSz1Y(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                RSz1Y(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next


        'かぶり(画面はcm、内部はm)
        If Abs(gKaburi.SokuSt * 100 - Val(txtSokuSt.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Covers are shown in centimetres and stored in metres. The stored value is scaled by
            ' 100 for the comparison, and the text by 0.01 before storing. Example: "7.5" in the
            ' box is compared with 0.075 * 100 = 7.5 and stored from 0.075. The tolerance Ds
            ' therefore applies in centimetres here.
            gKaburi.SokuSt = funMarume(Val(txtSokuSt.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If


        ' Example: a box holding "5" is compared with SokuUt * 100; a stored 0.05 gives 5, so
        ' there is no difference. The stored value is built from 0.05, the text times 0.01.
        If Abs(gKaburi.SokuUt * 100 - Val(txtSokuUt.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.SokuUt = funMarume(Val(txtSokuUt.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gKaburi.TeiDn * 100 - Val(txtTeiDn.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.TeiDn = funMarume(Val(txtTeiDn.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gKaburi.TeiUp * 100 - Val(txtTeiUp.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.TeiUp = funMarume(Val(txtTeiUp.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        ' FuDn and FuUp are the footing covers. All six covers here use the same factor of 100 and
        ' 0.01.
        If Abs(gKaburi.FuDn * 100 - Val(txtFuDn.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.FuDn = funMarume(Val(txtFuDn.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gKaburi.FuUp * 100 - Val(txtFuUp.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.FuUp = funMarume(Val(txtFuUp.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If


        'gKaburiKousaSw=0,1
        If RadiogKaburiKousaSw0.Checked = True Then

            ' gKaburiKousaSw is a module value. Any state other than RadiogKaburiKousaSw0 checked
            ' stores 1.
            If gKaburiKousaSw = 0 Or CKSw = 0 Then
                ' gKaburiKousaSw is only stored. The _Kousa covers below are read whatever its
                ' value.
                gKaburiKousaSw = 0
            Else
                GetValue = 1
            End If
        Else
            If gKaburiKousaSw = 1 Or CKSw = 0 Then
                gKaburiKousaSw = 1
            Else
                GetValue = 1
            End If
        End If


        ' The _Kousa covers follow the same centimetre-to-metre rule as the covers above.
        If Abs(gKaburi.SokuSt_Kousa * 100 - Val(txtSokuSt_Kousa.Text) _
                ) < Ds Or CKSw = 0 Then
            ' Only four _Kousa covers exist, the wall and base-slab ones. There is no footing pair
            ' in this set.
            gKaburi.SokuSt_Kousa = funMarume(Val(txtSokuSt_Kousa.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gKaburi.SokuUt_Kousa * 100 - Val(txtSokuUt_Kousa.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.SokuUt_Kousa = funMarume(Val(txtSokuUt_Kousa.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(gKaburi.TeiDn_Kousa * 100 - Val(txtTeiDn_Kousa.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.TeiDn_Kousa = funMarume(Val(txtTeiDn_Kousa.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(gKaburi.TeiUp_Kousa * 100 - Val(txtTeiUp_Kousa.Text) _
                ) < Ds Or CKSw = 0 Then
            gKaburi.TeiUp_Kousa = funMarume(Val(txtTeiUp_Kousa.Text) * 0.01, 0.001, 0)
        Else
            GetValue = 1
        End If


        '--------------------------------------
        DammyTxt(0) = Txtかぶり前壁外0
        ' The PlusY values are stored in the units shown, with no scaling, unlike the covers
        ' above. Each pair fills indices 0 and 1.
        DammyTxt(1) = Txtかぶり前壁外1
        ' PlusY前壁外側(0) and (1) come from the boxes ending in 0 and 1. The comparison uses Ds,
        ' while storing uses funMarume with 0.1.
        For cCt = 0 To 1
            If Abs(PlusY前壁外側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY前壁外側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = Txtかぶり前壁内0
        DammyTxt(1) = Txtかぶり前壁内1
        For cCt = 0 To 1
            If Abs(PlusY前壁内側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY前壁内側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next


        DammyTxt(0) = Txtかぶり後壁外0
        DammyTxt(1) = Txtかぶり後壁外1
        For cCt = 0 To 1
            If Abs(PlusY後壁外側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY後壁外側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = Txtかぶり後壁内0
        DammyTxt(1) = Txtかぶり後壁内1
        For cCt = 0 To 1
            If Abs(PlusY後壁内側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY後壁内側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        ' The head-side wall pairs use the same two slots and the same 0.1 argument as the front
        ' and rear walls.
        DammyTxt(0) = Txtかぶり側壁堤頭側外0
        DammyTxt(1) = Txtかぶり側壁堤頭側外1
        For cCt = 0 To 1
            If Abs(PlusY側壁堤頭側外側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY側壁堤頭側外側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = Txtかぶり側壁堤頭側内0
        DammyTxt(1) = Txtかぶり側壁堤頭側内1
        For cCt = 0 To 1
            If Abs(PlusY側壁堤頭側内側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY側壁堤頭側内側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next


        DammyTxt(0) = Txtかぶり側壁堤幹側外0
        DammyTxt(1) = Txtかぶり側壁堤幹側外1
        For cCt = 0 To 1
            If Abs(PlusY側壁堤幹側外側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY側壁堤幹側外側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next


        DammyTxt(0) = Txtかぶり側壁堤幹側内0
        DammyTxt(1) = Txtかぶり側壁堤幹側内1
        For cCt = 0 To 1
            If Abs(PlusY側壁堤幹側内側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY側壁堤幹側内側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next


        DammyTxt(0) = Txtかぶり底版下0
        DammyTxt(1) = Txtかぶり底版下1
        For cCt = 0 To 1
            If Abs(PlusY底版下側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY底版下側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = Txtかぶり底版上0
        DammyTxt(1) = Txtかぶり底版上1
        For cCt = 0 To 1
            If Abs(PlusY底版上側(cCt) - Val(DammyTxt(cCt).Text) _
                    ) < Ds Or CKSw = 0 Then
                PlusY底版上側(cCt) = funMarume(Val(DammyTxt(cCt).Text), 0.1, 0)
            Else
                GetValue = 1
            End If
        Next

        ' Slot 1 still holds Txtかぶり底版上1 here but is not read, because each footing value uses slot
        ' 0 alone.
        DammyTxt(0) = Txtかぶりフーチング下
        ' The footing values are single numbers, so only slot 0 is reused.
        If Abs(PlusYフーチング下側 - Val(DammyTxt(0).Text) _
                ) < Ds Or CKSw = 0 Then
            PlusYフーチング下側 = funMarume(Val(DammyTxt(0).Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        DammyTxt(0) = Txtかぶりフーチング上
        If Abs(PlusYフーチング上側 - Val(DammyTxt(0).Text) _
                ) < Ds Or CKSw = 0 Then
            PlusYフーチング上側 = funMarume(Val(DammyTxt(0).Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'スリット-------------------
        If Abs(SlitCom.H - Val(TxtSlitH.Text) _
                ) < Ds Or CKSw = 0 Then
            ' The SlitCom values are read whatever SlitSw holds, so the slit inputs are kept even
            ' when the slit option is off.
            SlitCom.H = funMarume(Val(TxtSlitH.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(SlitCom.Katan - Val(TxtSlitKatan.Text) _
                ) < Ds Or CKSw = 0 Then
            SlitCom.Katan = funMarume(Val(TxtSlitKatan.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' UpHariH and DnHariH are compared with Ds, unlike the slit spacing and width further
        ' down.
        If Abs(SlitCom.UpHariH - Val(TxtUpHariH.Text) _
                ) < Ds Or CKSw = 0 Then
            SlitCom.UpHariH = funMarume(Val(TxtUpHariH.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(SlitCom.DnHariH - Val(TxtDnHariH.Text) _
                ) < Ds Or CKSw = 0 Then
            SlitCom.DnHariH = funMarume(Val(TxtDnHariH.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' VB's Or does not short-circuit, so CInt runs even when CKSw = 0. The text is read
        ' through Val, so a blank or non-numeric entry counts as 0. CInt rounds half to even, so
        ' "2.5" compares as 2.
        If SlitCom.N = CInt(Val(TxtSlitN.Text)) Or CKSw = 0 Then
            SlitCom.N = CInt(Val(TxtSlitN.Text))
        Else
            GetValue = 1
        End If

        'TxtSlitKyori.Text

        If Abs(SlitCom.Kankaku(0) - Val(TxtSlitKyori.Text) _
                ) < 0.0000001 Or CKSw = 0 Then
            ' Slit spacing and width use a 1e-7 tolerance instead of Ds. Kankaku(0) comes from
            ' TxtSlitKyori and Kankaku(1) from TxtSlitKankaku.
            SlitCom.Kankaku(0) = funMarume(Val(TxtSlitKyori.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtSlitB.Text
        If Abs(SlitCom.B(0) - Val(TxtSlitB.Text) _
                ) < 0.0000001 Or CKSw = 0 Then
            ' SlitCom.B is filled at index 0 only, from TxtSlitB.
            SlitCom.B(0) = funMarume(Val(TxtSlitB.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        'TxtSlitKankaku.Text
        If Abs(SlitCom.Kankaku(1) - Val(TxtSlitKankaku.Text) _
                ) < 0.0000001 Or CKSw = 0 Then
            ' Kankaku(1) is the last slit value read before the slit grid call, so the grid sees
            ' the slit inputs already stored in this pass.
            SlitCom.Kankaku(1) = funMarume(Val(TxtSlitKankaku.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' This is called in both modes without CKSw, and its outcome does not feed into the
        ' result.
        Get_Grid_Slit(AeC_GRID1)
        '

        'TxtYoPHyoGai
        DammyTxtGai(0) = TxtYoPHyoGai0
        ' Slots 3, 7 and 11 are left unassigned here and are skipped by the loop; they still hold
        ' boxes from earlier tables. DammyTxtGai and DammyTxtNai are not resized in this method.
        ' They must already have at least 19 slots, because slot 18 is used further down.
        DammyTxtGai(1) = TxtYoPHyoGai1
        DammyTxtGai(2) = TxtYoPHyoGai2
        ' DammyTxtGai(3)を通り越す
        DammyTxtGai(4) = TxtYoPHyoGai4
        DammyTxtGai(5) = TxtYoPHyoGai5
        DammyTxtGai(6) = TxtYoPHyoGai6
        ' DammyTxtGai(7)を通り越す
        DammyTxtGai(8) = TxtYoPHyoGai8
        DammyTxtGai(9) = TxtYoPHyoGai9
        DammyTxtGai(10) = TxtYoPHyoGai10
        ' DammyTxtGai(11)を通り越す
        DammyTxtGai(12) = TxtYoPHyoGai12
        DammyTxtGai(13) = TxtYoPHyoGai13
        DammyTxtGai(14) = TxtYoPHyoGai14

        'TxtYoPHyoNai
        DammyTxtNai(0) = TxtYoPHyoNai0
        DammyTxtNai(1) = TxtYoPHyoNai1
        DammyTxtNai(2) = TxtYoPHyoNai2
        ' DammyTxtNai(3)を通り越す
        DammyTxtNai(4) = TxtYoPHyoNai4
        DammyTxtNai(5) = TxtYoPHyoNai5
        DammyTxtNai(6) = TxtYoPHyoNai6
        ' DammyTxtNai(7)を通り越す
        DammyTxtNai(8) = TxtYoPHyoNai8
        DammyTxtNai(9) = TxtYoPHyoNai9
        DammyTxtNai(10) = TxtYoPHyoNai10
        ' DammyTxtNai(11)を通り越す
        DammyTxtNai(12) = TxtYoPHyoNai12
        DammyTxtNai(13) = TxtYoPHyoNai13
        DammyTxtNai(14) = TxtYoPHyoNai14


        ' cXT Mod 4 = 3 skips indices 3, 7 and 11, so gYoP and gYoP2 are filled in groups of
        ' three: 0-2, 4-6, 8-10 and 12-14. Column 0 holds this table and column 1 the next.
        For cXT = 0 To 14
            ' Example: cXT = 7 gives 7 Mod 4 = 3 and is skipped, while cXT = 8 gives 0 and is
            ' read. Rows 3, 7 and 11 of gYoP therefore keep their stored values.
            If (cXT Mod 4) <> 3 Then
                ' The outer and inner boxes of each row are checked separately, so one row can
                ' raise two differences, though the result is just 1 either way.
                If Abs(gYoP(cXT, 0) - Val(DammyTxtGai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    gYoP(cXT, 0) = funMarume(Val(DammyTxtGai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                'TxtYoPHyoNai
                If Abs(gYoP2(cXT, 0) - Val(DammyTxtNai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    gYoP2(cXT, 0) = funMarume(Val(DammyTxtNai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
            End If
        Next


        'TxtYoPTeiGai

        DammyTxtGai(0) = TxtYoPTeiGai0
        ' Column 1 of gYoP and gYoP2 takes this second table. The slots are overwritten in place,
        ' so the first table's loop must already have run.
        DammyTxtGai(1) = TxtYoPTeiGai1
        DammyTxtGai(2) = TxtYoPTeiGai2
        ' DammyTxtGai(3)を通り越す
        DammyTxtGai(4) = TxtYoPTeiGai4
        DammyTxtGai(5) = TxtYoPTeiGai5
        DammyTxtGai(6) = TxtYoPTeiGai6
        ' DammyTxtGai(7)を通り越す
        DammyTxtGai(8) = TxtYoPTeiGai8
        DammyTxtGai(9) = TxtYoPTeiGai9
        DammyTxtGai(10) = TxtYoPTeiGai10

        ' DammyTxtGai(11)を通り越す
        DammyTxtGai(12) = TxtYoPTeiGai12
        DammyTxtGai(13) = TxtYoPTeiGai13
        DammyTxtGai(14) = TxtYoPTeiGai14

        'TxtYoPTeiNai
        DammyTxtNai(0) = TxtYoPTeiNai0
        ' Same skip pattern as the table above, although the skipped slots are not marked.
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

        For cXT = 0 To 14
            ' Same row pattern as the first table: rows 3, 7 and 11 of column 1 are neither read
            ' nor changed.
            If (cXT Mod 4) <> 3 Then
                If Abs(gYoP(cXT, 1) - Val(DammyTxtGai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    gYoP(cXT, 1) = funMarume(Val(DammyTxtGai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                'TxtYoPTeiNai

                If Abs(gYoP2(cXT, 1) - Val(DammyTxtNai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    ' gYoP2 column 1 is the last value of the two pressure tables. After this
                    ' loop, columns 0 and 1 of both arrays hold the rows that were read.
                    gYoP2(cXT, 1) = funMarume(Val(DammyTxtNai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
            End If
        Next

        'YoSw=0,1
        DammyRadio(0) = RadioYoSw0
        ' YoSw uses slots 0 and 1.
        DammyRadio(1) = RadioYoSw1
        For cCt = 0 To 1
            If DammyRadio(cCt).Checked = True Then
                If mdl変数IO設計条件外力.YoSw = cCt Or CKSw = 0 Then
                    mdl変数IO設計条件外力.YoSw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'YoDaiSw = 0,1
        If CheckYoDaiSw.Checked = True Then
            If mdl変数IO設計条件外力.YoDaiSw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.YoDaiSw = 1
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.YoDaiSw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.YoDaiSw = 0
            Else
                GetValue = 1
            End If
        End If
        ' The third index runs 1 to 2. Index 0 of that dimension is never assigned or read.
        Dim DammyTxt3(,,) As TextBox
        ' Bounds of (2, 1, 2) give 3 x 2 x 3 = 18 slots, of which the twelve with a last index of
        ' 1 or 2 are filled.
        ReDim DammyTxt3(2, 1, 2)
        DammyTxt3(0, 0, 1) = TxtYKU001
        DammyTxt3(0, 0, 2) = TxtYKU002
        DammyTxt3(1, 0, 1) = TxtYKU101
        DammyTxt3(1, 0, 2) = TxtYKU102
        DammyTxt3(2, 0, 1) = TxtYKU201
        DammyTxt3(2, 0, 2) = TxtYKU202
        DammyTxt3(0, 1, 1) = TxtYKU011
        DammyTxt3(0, 1, 2) = TxtYKU012

        DammyTxt3(1, 1, 1) = TxtYKU111
        DammyTxt3(1, 1, 2) = TxtYKU112

        DammyTxt3(2, 1, 1) = TxtYKU211
        DammyTxt3(2, 1, 2) = TxtYKU212


        '-----------------YoKei1
        Dim Sup1 As Integer
        Dim Sup2 As Integer
        Dim Sup3 As Integer
        ' The loops visit exactly the twelve boxes assigned above. Index 0 of the last dimension
        ' of YoKei1 is not touched.
        For Sup1 = 0 To 2
            For Sup2 = 0 To 1
                For Sup3 = 1 To 2


                    ' Example: Sup1 = 2, Sup2 = 1 and Sup3 = 2 read TxtYKU212 into YoKei1(2, 1,
                    ' 2). The digits of each box name give its indices.
                    If Abs(mdl変数IO設計条件外力.YoKei1(Sup1, Sup2, Sup3) - Val(DammyTxt3(Sup1, Sup2, Sup3).Text) _
                            ) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.YoKei1(Sup1, Sup2, Sup3) = funMarume(Val(DammyTxt3(Sup1, Sup2, Sup3).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                Next
            Next
        Next

        ' The same array is refilled with the second set of boxes, which go to YoKei2.
        DammyTxt3(0, 0, 1) = TxtYKR001
        DammyTxt3(0, 0, 2) = TxtYKR002
        DammyTxt3(1, 0, 1) = TxtYKR101
        DammyTxt3(1, 0, 2) = TxtYKR102
        DammyTxt3(2, 0, 1) = TxtYKR201
        DammyTxt3(2, 0, 2) = TxtYKR202
        DammyTxt3(0, 1, 1) = TxtYKR011
        DammyTxt3(0, 1, 2) = TxtYKR012

        DammyTxt3(1, 1, 1) = TxtYKR111
        DammyTxt3(1, 1, 2) = TxtYKR112

        DammyTxt3(2, 1, 1) = TxtYKR211
        DammyTxt3(2, 1, 2) = TxtYKR212

        '-----------------YoKei2
        Dim Sup1R As Integer
        Dim Sup2R As Integer
        Dim Sup3R As Integer
        ' Separate counters Sup1R to Sup3R are used, but the bounds and order match the YoKei1
        ' loops exactly.
        For Sup1R = 0 To 2
            For Sup2R = 0 To 1
                For Sup3R = 1 To 2


                    If Abs(mdl変数IO設計条件外力.YoKei2(Sup1R, Sup2R, Sup3R) - Val(DammyTxt3(Sup1R, Sup2R, Sup3R).Text) _
                            ) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.YoKei2(Sup1R, Sup2R, Sup3R) = funMarume(Val(DammyTxt3(Sup1R, Sup2R, Sup3R).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                Next
            Next
        Next
        '係防Sw=2のとき
        Dim Ci As Integer
        Dim Co As Integer
        Dim Cr As Integer
        Dim Cs As Integer
        Dim Ct As Integer

        ' The HanB tables are read only when the stored 係防Sw is 2, and the HanK tables only when
        ' it is 1. The tables of the other option are neither stored nor checked, so editing only
        ' those boxes is not reported.
        If mdl変数IO設計条件外力.係防Sw = 2 Then
            ' These tables have 19 rows and skip rows 3, 7, 11 and 15, giving five groups of
            ' three.
            DammyTxtGai(0) = TxtHanBHyoGai0
            ' These 19 slots are filled only in this branch. In the other branches, slots 15 to 18
            ' keep whatever they held before.
            DammyTxtGai(1) = TxtHanBHyoGai1
            DammyTxtGai(2) = TxtHanBHyoGai2
            ' DammyTxtGai(3)を通り越す
            DammyTxtGai(4) = TxtHanBHyoGai4
            DammyTxtGai(5) = TxtHanBHyoGai5
            DammyTxtGai(6) = TxtHanBHyoGai6
            ' DammyTxtGai(7)を通り越す
            DammyTxtGai(8) = TxtHanBHyoGai8
            DammyTxtGai(9) = TxtHanBHyoGai9
            DammyTxtGai(10) = TxtHanBHyoGai10
            ' DammyTxtGai(11)を通り越す
            DammyTxtGai(12) = TxtHanBHyoGai12
            DammyTxtGai(13) = TxtHanBHyoGai13
            DammyTxtGai(14) = TxtHanBHyoGai14
            ' DammyTxtGai(15)を通り越す
            DammyTxtGai(16) = TxtHanBHyoGai16
            DammyTxtGai(17) = TxtHanBHyoGai17
            DammyTxtGai(18) = TxtHanBHyoGai18

            'TxtHanBHyoNai
            DammyTxtNai(0) = TxtHanBHyoNai0
            DammyTxtNai(1) = TxtHanBHyoNai1
            DammyTxtNai(2) = TxtHanBHyoNai2
            ' DammyTxtNai(3)を通り越す
            DammyTxtNai(4) = TxtHanBHyoNai4
            DammyTxtNai(5) = TxtHanBHyoNai5
            DammyTxtNai(6) = TxtHanBHyoNai6
            ' DammyTxtNai(7)を通り越す
            DammyTxtNai(8) = TxtHanBHyoNai8
            DammyTxtNai(9) = TxtHanBHyoNai9
            DammyTxtNai(10) = TxtHanBHyoNai10
            ' DammyTxtNai(11)を通り越す
            DammyTxtNai(12) = TxtHanBHyoNai12
            DammyTxtNai(13) = TxtHanBHyoNai13
            DammyTxtNai(14) = TxtHanBHyoNai14
            ' DammyTxtNai(15)を通り越す
            DammyTxtNai(16) = TxtHanBHyoNai16
            DammyTxtNai(17) = TxtHanBHyoNai17
            DammyTxtNai(18) = TxtHanBHyoNai18


            ' Ci runs to 18, so DammyTxtGai and DammyTxtNai must hold boxes in slots 0 to 18.
            ' Slots 16 to 18 are assigned just above.
            For Ci = 0 To 18
                If (Ci Mod 4) <> 3 Then
                    ' Whichever of the outer and inner values is larger goes to Max and the other
                    ' to Min. Muki records the case: 1 when the inner value is larger, 2
                    ' otherwise, including when they are equal. Example: outer 1.2 and inner 3.4
                    ' give Max 3.4, Min 1.2, Muki 1. Swapping the two boxes gives the same Max and
                    ' Min with Muki 2.
                    If Val(DammyTxtGai(Ci).Text) < Val(DammyTxtNai(Ci).Text) Then
                        ' In this branch, Max is compared with the inner box and Min with the
                        ' outer box. Which stored field each box is checked against depends on the
                        ' current screen values, not on the stored Muki.
                        If Abs(mdl変数IO設計条件外力.gHanB(Ci, 0).Max - Val(DammyTxtNai(Ci).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Max = funMarume(Val(DammyTxtNai(Ci).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanB(Ci, 0).Min - Val(DammyTxtGai(Ci).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Min = funMarume(Val(DammyTxtGai(Ci).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        ' Muki is written only when storing and is never compared. A change that
                        ' only swaps the outer and inner boxes is therefore not reported in check
                        ' mode.
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Muki = 1
                        End If
                    Else
                        ' Equal values take this branch, so the outer box feeds Max and the inner
                        ' box feeds Min. Example: both at 2.0 give Max 2.0, Min 2.0 and Muki 2.
                        If Abs(mdl変数IO設計条件外力.gHanB(Ci, 0).Max - Val(DammyTxtGai(Ci).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Max = funMarume(Val(DammyTxtGai(Ci).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanB(Ci, 0).Min - Val(DammyTxtNai(Ci).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Min = funMarume(Val(DammyTxtNai(Ci).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Ci, 0).Muki = 2
                        End If
                    End If

                End If
            Next
            'TxtHanBHyoHaba

            DammyTxt(0) = TxtHanBHyoHaba0
            ' Widths follow the same 19-row layout with the same four rows skipped.
            DammyTxt(1) = TxtHanBHyoHaba1
            ' Slot 3 and the other skipped slots of DammyTxt still hold the boxes put there by
            ' earlier sets, such as the RSz1Y boxes, and are not read.
            DammyTxt(2) = TxtHanBHyoHaba2
            ' DammyTxt(3)を通り越す
            DammyTxt(4) = TxtHanBHyoHaba4
            DammyTxt(5) = TxtHanBHyoHaba5
            DammyTxt(6) = TxtHanBHyoHaba6
            ' DammyTxt(7)を通り越す
            DammyTxt(8) = TxtHanBHyoHaba8
            DammyTxt(9) = TxtHanBHyoHaba9
            DammyTxt(10) = TxtHanBHyoHaba10
            ' DammyTxt(11)を通り越す
            DammyTxt(12) = TxtHanBHyoHaba12
            DammyTxt(13) = TxtHanBHyoHaba13
            DammyTxt(14) = TxtHanBHyoHaba14
            ' DammyTxt(15)を通り越す
            DammyTxt(16) = TxtHanBHyoHaba16
            DammyTxt(17) = TxtHanBHyoHaba17
            DammyTxt(18) = TxtHanBHyoHaba18

            ' Widths are compared and stored on their own, without the Max and Min ordering.
            For Ci = 0 To 18
                If (Ci Mod 4) <> 3 Then
                    If Abs(mdl変数IO設計条件外力.gHanB(Ci, 0).Haba - Val(DammyTxt(Ci).Text)) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.gHanB(Ci, 0).Haba = funMarume(Val(DammyTxt(Ci).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                End If
            Next


            'TxtHanBTeiGai

            DammyTxtGai(0) = TxtHanBTeiGai0
            ' The second HanB table reuses every slot of the first, so the first table's Max, Min
            ' and Haba loops must finish before these assignments.
            DammyTxtGai(1) = TxtHanBTeiGai1
            DammyTxtGai(2) = TxtHanBTeiGai2
            ' DammyTxtGai(3)を通り越す
            DammyTxtGai(4) = TxtHanBTeiGai4
            DammyTxtGai(5) = TxtHanBTeiGai5
            DammyTxtGai(6) = TxtHanBTeiGai6
            ' DammyTxtGai(7)を通り越す
            DammyTxtGai(8) = TxtHanBTeiGai8
            DammyTxtGai(9) = TxtHanBTeiGai9
            DammyTxtGai(10) = TxtHanBTeiGai10
            ' DammyTxtGai(11)を通り越す
            DammyTxtGai(12) = TxtHanBTeiGai12
            DammyTxtGai(13) = TxtHanBTeiGai13
            DammyTxtGai(14) = TxtHanBTeiGai14
            ' DammyTxtGai(15)を通り越す
            DammyTxtGai(16) = TxtHanBTeiGai16
            DammyTxtGai(17) = TxtHanBTeiGai17
            DammyTxtGai(18) = TxtHanBTeiGai18

            'TxtHanBTeiNai
            DammyTxtNai(0) = TxtHanBTeiNai0
            DammyTxtNai(1) = TxtHanBTeiNai1
            DammyTxtNai(2) = TxtHanBTeiNai2
            ' DammyTxtNai(3)を通り越す
            DammyTxtNai(4) = TxtHanBTeiNai4
            DammyTxtNai(5) = TxtHanBTeiNai5
            DammyTxtNai(6) = TxtHanBTeiNai6
            ' DammyTxtNai(7)を通り越す
            DammyTxtNai(8) = TxtHanBTeiNai8
            DammyTxtNai(9) = TxtHanBTeiNai9
            DammyTxtNai(10) = TxtHanBTeiNai10
            ' DammyTxtNai(11)を通り越す
            DammyTxtNai(12) = TxtHanBTeiNai12
            DammyTxtNai(13) = TxtHanBTeiNai13
            DammyTxtNai(14) = TxtHanBTeiNai14
            ' DammyTxtNai(15)を通り越す
            DammyTxtNai(16) = TxtHanBTeiNai16
            DammyTxtNai(17) = TxtHanBTeiNai17
            DammyTxtNai(18) = TxtHanBTeiNai18


            ' Same Max, Min and Muki rule as the first table, written to column 1 of gHanB.
            For Co = 0 To 18
                If (Co Mod 4) <> 3 Then
                    ' Example: outer 0.5 and inner 0.8 give Max 0.8, Min 0.5 and Muki 1 in column
                    ' 1.
                    If Val(DammyTxtGai(Co).Text) < Val(DammyTxtNai(Co).Text) Then
                        If Abs(mdl変数IO設計条件外力.gHanB(Co, 1).Max - Val(DammyTxtNai(Co).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Max = funMarume(Val(DammyTxtNai(Co).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanB(Co, 1).Min - Val(DammyTxtGai(Co).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Min = funMarume(Val(DammyTxtGai(Co).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Muki = 1
                        End If
                    Else
                        If Abs(mdl変数IO設計条件外力.gHanB(Co, 1).Max - Val(DammyTxtGai(Co).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Max = funMarume(Val(DammyTxtGai(Co).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanB(Co, 1).Min - Val(DammyTxtNai(Co).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Min = funMarume(Val(DammyTxtNai(Co).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanB(Co, 1).Muki = 2
                        End If
                    End If
                End If
            Next
            'TxtHanBTeiHaba

            DammyTxt(0) = TxtHanBTeiHaba0
            ' The base-slab widths fill column 1 of gHanB.Haba with the same row layout as the
            ' first width table.
            DammyTxt(1) = TxtHanBTeiHaba1
            DammyTxt(2) = TxtHanBTeiHaba2
            ' DammyTxt(3)を通り越す
            DammyTxt(4) = TxtHanBTeiHaba4
            DammyTxt(5) = TxtHanBTeiHaba5
            DammyTxt(6) = TxtHanBTeiHaba6
            ' DammyTxt(7)を通り越す
            DammyTxt(8) = TxtHanBTeiHaba8
            DammyTxt(9) = TxtHanBTeiHaba9
            DammyTxt(10) = TxtHanBTeiHaba10
            ' DammyTxt(11)を通り越す
            DammyTxt(12) = TxtHanBTeiHaba12
            DammyTxt(13) = TxtHanBTeiHaba13
            DammyTxt(14) = TxtHanBTeiHaba14
            ' DammyTxt(15)を通り越す
            DammyTxt(16) = TxtHanBTeiHaba16
            DammyTxt(17) = TxtHanBTeiHaba17
            DammyTxt(18) = TxtHanBTeiHaba18

            For Co = 0 To 18
                If (Co Mod 4) <> 3 Then
                    If Abs(mdl変数IO設計条件外力.gHanB(Co, 1).Haba - Val(DammyTxt(Co).Text)) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.gHanB(Co, 1).Haba = funMarume(Val(DammyTxt(Co).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                End If
            Next

        ElseIf mdl変数IO設計条件外力.係防Sw = 1 Then
            ' With KeiExtendSw = 0 only rows 0, 3 and 4 exist on screen. Rows 1 and 2 of gHanK are
            ' not touched.
            If mdl変数IO設計条件外力.KeiExtendSw = 0 Then
                ' Only slots 0, 3 and 4 are set for this layout. Slots 1 and 2 keep boxes from the
                ' tables read earlier, and the loop below never reads them.
                DammyTxtGai(0) = TxtHanK1_U0
                ' DammyTxtGai(1)を通り越す
                ' DammyTxtGai(2)を通り越す
                DammyTxtGai(3) = TxtHanK1_U3
                DammyTxtGai(4) = TxtHanK1_U4
                DammyTxtNai(0) = TxtHanK1_R0
                ' DammyTxtNai(1)を通り越す
                ' DammyTxtNai(2)を通り越す
                DammyTxtNai(3) = TxtHanK1_R3
                DammyTxtNai(4) = TxtHanK1_R4
                ' Slots 1 and 2 of DammyTxt still hold boxes from earlier sets and are not read.
                DammyTxt(0) = TxtHanK1_B0
                ' DammyTxt(1)を通り越す
                ' DammyTxt(2)を通り越す
                DammyTxt(3) = TxtHanK1_B3
                DammyTxt(4) = TxtHanK1_B4
                For Cr = 0 To 4
                    ' Same Max, Min and Muki rule as the HanB tables, and the width is read for
                    ' the same row.
                    If Cr = 0 Or Cr = 3 Or Cr = 4 Then
                        ' The ordering test reads both boxes through Val, so two blank boxes
                        ' compare as 0 and 0 and take the Else branch with Muki 2.
                        If Val(DammyTxtGai(Cr).Text) < Val(DammyTxtNai(Cr).Text) Then
                            If Abs(mdl変数IO設計条件外力.gHanK(Cr, 0).Max - Val(DammyTxtNai(Cr).Text)) < Ds Or CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Max = funMarume(Val(DammyTxtNai(Cr).Text), 0.001, 0)
                            Else
                                GetValue = 1
                            End If
                            If Abs(mdl変数IO設計条件外力.gHanK(Cr, 0).Min - Val(DammyTxtGai(Cr).Text)) < Ds Or CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Min = funMarume(Val(DammyTxtGai(Cr).Text), 0.001, 0)
                            Else
                                GetValue = 1
                            End If
                            If CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Muki = 1
                            End If
                        Else
                            If Abs(mdl変数IO設計条件外力.gHanK(Cr, 0).Max - Val(DammyTxtGai(Cr).Text)) < Ds Or CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Max = funMarume(Val(DammyTxtGai(Cr).Text), 0.001, 0)
                            Else
                                GetValue = 1
                            End If
                            If Abs(mdl変数IO設計条件外力.gHanK(Cr, 0).Min - Val(DammyTxtNai(Cr).Text)) < Ds Or CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Min = funMarume(Val(DammyTxtNai(Cr).Text), 0.001, 0)
                            Else
                                GetValue = 1
                            End If
                            If CKSw = 0 Then
                                mdl変数IO設計条件外力.gHanK(Cr, 0).Muki = 2
                            End If
                        End If
                        ' In this layout Haba is read inside the same loop as Max and Min, not in
                        ' a separate pass as for HanB.
                        If Abs(mdl変数IO設計条件外力.gHanK(Cr, 0).Haba - Val(DammyTxt(Cr).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cr, 0).Haba = funMarume(Val(DammyTxt(Cr).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                    End If
                Next
                'KeiExtendSw = 1:欄外
            Else
                ' With KeiExtendSw = 1, two full fifteen-row tables are read. The general part
                ' goes into column 0 of gHanK and the parallel part into column 1.
                DammyTxtGai(0) = TxtHanK2_U00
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

                ' All fifteen slots of each set are reassigned, so no box from the HanB or YoP
                ' tables is read in this branch.
                DammyTxtNai(0) = TxtHanK2_R00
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

                DammyTxt(0) = TxtHanK2_B00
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
                '一般部...............................................

                For Cs = 0 To 14
                    ' No rows are skipped in these tables.
                    If Val(DammyTxtGai(Cs).Text) < Val(DammyTxtNai(Cs).Text) Then
                        ' Column 0 receives the general part. The same Max, Min and Muki rule and
                        ' the same tolerance apply as in the HanB tables.
                        If Abs(mdl変数IO設計条件外力.gHanK(Cs, 0).Max - Val(DammyTxtNai(Cs).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Max = funMarume(Val(DammyTxtNai(Cs).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanK(Cs, 0).Min - Val(DammyTxtGai(Cs).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Min = funMarume(Val(DammyTxtGai(Cs).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Muki = 1
                        End If
                    Else
                        If Abs(mdl変数IO設計条件外力.gHanK(Cs, 0).Max - Val(DammyTxtGai(Cs).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Max = funMarume(Val(DammyTxtGai(Cs).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanK(Cs, 0).Min - Val(DammyTxtNai(Cs).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Min = funMarume(Val(DammyTxtNai(Cs).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Cs, 0).Muki = 2
                        End If
                    End If
                    If Abs(mdl変数IO設計条件外力.gHanK(Cs, 0).Haba - Val(DammyTxt(Cs).Text)) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.gHanK(Cs, 0).Haba = funMarume(Val(DammyTxt(Cs).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                Next

                ' The parallel table reuses slots 0 to 14 and writes column 1 of gHanK. Slots 15
                ' to 18 are not read by either fifteen-row loop.
                DammyTxtGai(0) = TxtHanK3_U00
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
                '並列部...............................................

                For Ct = 0 To 14
                    ' Example: outer 1.0 and inner 1.0 give Max 1.0, Min 1.0 and, in store mode,
                    ' Muki 2 in column 1.
                    If Val(DammyTxtGai(Ct).Text) < Val(DammyTxtNai(Ct).Text) Then
                        If Abs(mdl変数IO設計条件外力.gHanK(Ct, 1).Max - Val(DammyTxtNai(Ct).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Max = funMarume(Val(DammyTxtNai(Ct).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanK(Ct, 1).Min - Val(DammyTxtGai(Ct).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Min = funMarume(Val(DammyTxtGai(Ct).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Muki = 1
                        End If
                    Else
                        If Abs(mdl変数IO設計条件外力.gHanK(Ct, 1).Max - Val(DammyTxtGai(Ct).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Max = funMarume(Val(DammyTxtGai(Ct).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If Abs(mdl変数IO設計条件外力.gHanK(Ct, 1).Min - Val(DammyTxtNai(Ct).Text)) < Ds Or CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Min = funMarume(Val(DammyTxtNai(Ct).Text), 0.001, 0)
                        Else
                            GetValue = 1
                        End If
                        If CKSw = 0 Then
                            mdl変数IO設計条件外力.gHanK(Ct, 1).Muki = 2
                        End If
                    End If
                    If Abs(mdl変数IO設計条件外力.gHanK(Ct, 1).Haba - Val(DammyTxt(Ct).Text)) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.gHanK(Ct, 1).Haba = funMarume(Val(DammyTxt(Ct).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                Next
            End If
        End If

        ' Six check boxes, indexed the same way as KeiKento: first index 0 to 2, second index 0 to
        ' 1.
        Dim DammyCheck2(,) As CheckBox
        ' ReDim with (2, 1) gives six slots, all filled below, so the nested loop reads no slot
        ' that is Nothing.
        ReDim DammyCheck2(2, 1)

        Dim z As Integer
        DammyCheck2(0, 0) = ChkKeiKento00
        DammyCheck2(1, 0) = ChkKeiKento10
        DammyCheck2(2, 0) = ChkKeiKento20
        DammyCheck2(0, 1) = ChkKeiKento01
        DammyCheck2(1, 1) = ChkKeiKento11
        DammyCheck2(2, 1) = ChkKeiKento21

        Dim KKW As Integer
        ' z is the first index, 0 to 2, and KKW the second, 0 to 1. Each box is read as a
        ' two-state pair, with unchecked storing 0.
        For z = 0 To 2
            For KKW = 0 To 1
                ' KeiKento is read whatever 係防Sw holds, so all six flags are kept in both options.
                If DammyCheck2(z, KKW).Checked = False Then
                    If mdl変数IO設計条件外力.KeiKento(z, KKW) = 0 Or CKSw = 0 Then
                        mdl変数IO設計条件外力.KeiKento(z, KKW) = 0
                    Else
                        GetValue = 1
                    End If
                Else
                    If mdl変数IO設計条件外力.KeiKento(z, KKW) = 1 Or CKSw = 0 Then
                        mdl変数IO設計条件外力.KeiKento(z, KKW) = 1
                    Else
                        GetValue = 1

                    End If
                End If
            Next
        Next

        '-----------------------------------
        DammyTxt(0) = TxtCHakou0
        DammyTxt(1) = TxtCHakou1
        DammyTxt(2) = TxtCHakou2
        DammyTxt(3) = TxtCHakou3
        DammyTxt(4) = TxtCHakou4
        DammyTxt(5) = TxtCHakou5
        DammyTxt(6) = TxtCHakou6
        DammyTxt(7) = TxtCHakou7
        ' Eight boxes fill CHakou as two columns of four, with 列番号 = Int(cXT / 4) and 行番号 = cXT
        ' Mod 4. Example: cXT = 6 gives 列番号 1 and 行番号 2.
        For cXT = 0 To 7
            Dim 列番号 As Integer
            Dim 行番号 As Integer
            列番号 = Int(cXT / 4)
            行番号 = cXT Mod 4
            ' Example: cXT = 3 gives 列番号 0 and 行番号 3, the last of the first four boxes, and cXT =
            ' 4 gives 列番号 1 and 行番号 0.
            If Abs(mdl変数IO設計条件外力.CHakou(列番号, 行番号) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then

                mdl変数IO設計条件外力.CHakou(列番号, 行番号) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        '波圧
        Dim DammyPoint As Integer
        Dim oldR As Integer
        Dim oldC As Integer

        ' The tag number of the last chosen radio button picks the gH_Soku cell: the tens part is
        ' the column and the remainder is the row. Example: 13 gives column 1, row 3; 25 gives
        ' column 2, row 5. Tags of 30 or more stay in column 2 with a row of 10 or more.
        DammyPoint = OldRadioHaryokuTagNo_Nor

        ' Example: a tag of 7 gives column 0, row 7, and a tag of 10 gives column 1, row 0. The
        ' tag value comes from outside this method.
        If DammyPoint < 10 Then
            oldC = 0
            oldR = DammyPoint
        ElseIf DammyPoint < 20 Then
            oldC = 1
            oldR = DammyPoint - 10
        Else
            ' Every tag from 20 up lands here, so only column 2 can get a row of 10 or more.
            ' Columns 0 and 1 stay within rows 0 to 9.
            oldC = 2
            oldR = DammyPoint - 20
        End If


        ' A negative tag falls into the first branch with a negative row, so the grid is skipped
        ' and nothing is stored or compared for it.
        If oldR >= 0 Then
            ' Get_Grid_波圧 receives CKSw and reports a difference by returning 1.
            If Get_Grid_波圧(AeC_GRID波圧, gH_Soku(oldR, oldC), CKSw) = 1 Then
                ' Only a return of exactly 1 counts; any other result leaves GetValue as it is.
                GetValue = 1
            End If
        End If

        'TxtGH_SlitHikiDL
        DammyTxtNai(0) = TxtGH_SlitHikiDL_Nai0
        ' Slots 3 and 7 are left as they were and are skipped by the loop below.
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

        ' cXT Mod 4 = 3 skips indices 3 and 7, so indices 0-2 and 4-6 are read. Slots 3 and 7 are
        ' not assigned in this section.
        For cXT = 0 To 7
            If (cXT Mod 4) <> 3 Then
                If Abs(mdl変数IO設計条件外力.gH_SlitHikiDL_Nai(cXT) - Val(DammyTxtNai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    mdl変数IO設計条件外力.gH_SlitHikiDL_Nai(cXT) = funMarume(Val(DammyTxtNai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                ' The inner and outer values of gH_SlitHikiDL are stored as entered, without the
                ' Max and Min ordering used for the HanB and HanK tables.
                If Abs(mdl変数IO設計条件外力.gH_SlitHikiDL_Gai(cXT) - Val(DammyTxtGai(cXT).Text) _
                        ) < Ds Or CKSw = 0 Then
                    mdl変数IO設計条件外力.gH_SlitHikiDL_Gai(cXT) = funMarume(Val(DammyTxtGai(cXT).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
            End If
        Next

        '------------------
        DammyCheck(0) = CheckBoxDoSw0
        DammyCheck(1) = CheckBoxDoSw1
        DammyCheck(2) = CheckBoxDoSw2
        DammyCheck(3) = CheckBoxDoSw3

        ' The four DoSw check boxes reuse DammyCheck slots 0 to 3.
        For cXT = 0 To 3
            ' gDoSw(0) to gDoSw(3) come from CheckBoxDoSw0 to CheckBoxDoSw3. Slots 4 to 19 of
            ' DammyCheck still hold the H3 boxes and are not read here.
            If DammyCheck(cXT).Checked = True Then
                If mdl変数IO設計条件外力.gDoSw(cXT) = 1 Or CKSw = 0 Then
                    mdl変数IO設計条件外力.gDoSw(cXT) = 1
                Else
                    GetValue = 1
                End If
            Else
                If mdl変数IO設計条件外力.gDoSw(cXT) = 0 Or CKSw = 0 Then
                    mdl変数IO設計条件外力.gDoSw(cXT) = 0
                Else
                    GetValue = 1
                End If
            End If
        Next

        'TxtDoH
        If Abs(mdl変数IO設計条件外力.gDoH - Val(TxtDoH.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gDoH and gDoS are read whatever the gDoSw flags hold.
            mdl変数IO設計条件外力.gDoH = funMarume(Val(TxtDoH.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        'TxtDoS
        If Abs(mdl変数IO設計条件外力.gDoS - Val(TxtDoS.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.gDoS = funMarume(Val(TxtDoS.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        'RadiogDoJogenSw0
        'RadiogDoJogenSw1
        If RadiogDoJogenSw0.Checked = True Then
            ' RadiogDoJogenSw0 checked stores 0. Any other state, including neither button
            ' checked, stores 1.
            If mdl変数IO設計条件外力.gDoJogenSw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.gDoJogenSw = 0
            Else
                GetValue = 1
            End If
        Else
            If mdl変数IO設計条件外力.gDoJogenSw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.gDoJogenSw = 1
            Else
                GetValue = 1
            End If
        End If
        'TxtgDoJogenHM
        If Abs(mdl変数IO設計条件外力.gDoJogenHM - Val(TxtgDoJogenHM.Text) _
                ) < Ds Or CKSw = 0 Then
            ' gDoJogenHM is read whatever gDoJogenSw holds.
            mdl変数IO設計条件外力.gDoJogenHM = funMarume(Val(TxtgDoJogenHM.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        'g積Soku
        '''''''''''''''''''

        If Abs(mdl変数IO設計条件外力.g積Soku(0, 0) - Val(Txtg積KSokuAH.Text) _
                ) < Ds Or CKSw = 0 Then
            ' The first index of g積Soku follows the H, L and X suffix of the box names as 0, 1 and
            ' 2. Second index 0 is the A box and 1 is the 1 box.
            mdl変数IO設計条件外力.g積Soku(0, 0) = funMarume(Val(Txtg積KSokuAH.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(mdl変数IO設計条件外力.g積Soku(0, 1) - Val(Txtg積KSoku1H.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.g積Soku(0, 1) = funMarume(Val(Txtg積KSoku1H.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' Example: Txtg積KSokuAL feeds g積Soku(1, 0), the L row and the A column.
        If Abs(mdl変数IO設計条件外力.g積Soku(1, 0) - Val(Txtg積KSokuAL.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.g積Soku(1, 0) = funMarume(Val(Txtg積KSokuAL.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(mdl変数IO設計条件外力.g積Soku(1, 1) - Val(Txtg積KSoku1L.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.g積Soku(1, 1) = funMarume(Val(Txtg積KSoku1L.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(mdl変数IO設計条件外力.g積Soku(2, 0) - Val(Txtg積KSokuAX.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.g積Soku(2, 0) = funMarume(Val(Txtg積KSokuAX.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(mdl変数IO設計条件外力.g積Soku(2, 1) - Val(Txtg積KSoku1X.Text) _
                ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.g積Soku(2, 1) = funMarume(Val(Txtg積KSoku1X.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        Dim S1 As Integer
        Dim S2 As Integer
        Dim S3 As Integer

        ' S1 picks the H, L or X box set and becomes the first index of g積K. The same eight
        ' DammyTxt slots are refilled on each pass.
        For S1 = 0 To 2
            If S1 = 0 Then
                DammyTxt(0) = Txtg積KHA
                DammyTxt(1) = Txtg積KHB
                DammyTxt(2) = Txtg積KHC
                DammyTxt(3) = Txtg積KHD
                DammyTxt(4) = Txtg積KHE
                DammyTxt(5) = Txtg積KHF
                DammyTxt(6) = Txtg積KHG
                DammyTxt(7) = Txtg積KHH
            ElseIf S1 = 1 Then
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

            For S2 = 0 To 7
                ' The lettered boxes A to H fill third index 0 of g積K.
                S3 = 0

                ' Example: S1 = 1 and S2 = 2 read Txtg積KLC into g積K(1, 2, 0).
                If Abs(mdl変数IO設計条件外力.g積K(S1, S2, S3) - Val(DammyTxt(S2).Text) _
                        ) < Ds Or CKSw = 0 Then
                    mdl変数IO設計条件外力.g積K(S1, S2, S3) = funMarume(Val(DammyTxt(S2).Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
            Next
        Next

        'Txtg積KH1～8,Txtg積KL1～8,Txtg積KX1～8
        Dim k1 As Integer
        Dim k2 As Integer
        Dim k3 As Integer
        For k1 = 0 To 2
            If k1 = 0 Then
                DammyTxt(0) = Txtg積KH1
                DammyTxt(1) = Txtg積KH2
                DammyTxt(2) = Txtg積KH3
                DammyTxt(3) = Txtg積KH4
                DammyTxt(4) = Txtg積KH5
                DammyTxt(5) = Txtg積KH6
                DammyTxt(6) = Txtg積KH7
                DammyTxt(7) = Txtg積KH8
            ElseIf k1 = 1 Then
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

            ' Example: k1 = 2 and k2 = 7 read Txtg積KX8 into g積K(2, 7, 1).
            For k2 = 0 To 7
                ' The numbered boxes 1 to 8 fill third index 1; this inner loop runs exactly once.
                For k3 = 1 To 1

                    If Abs(mdl変数IO設計条件外力.g積K(k1, k2, k3) - Val(DammyTxt(k2).Text) _
                            ) < Ds Or CKSw = 0 Then
                        mdl変数IO設計条件外力.g積K(k1, k2, k3) = funMarume(Val(DammyTxt(k2).Text), 0.001, 0)
                    Else
                        GetValue = 1
                    End If
                Next
            Next
        Next
        'g積Y
        DammyTxt(0) = Txtg積Y0
        DammyTxt(1) = Txtg積Y1
        DammyTxt(2) = Txtg積Y2
        ' g積Y(0) to g積Y(2) come from Txtg積Y0 to Txtg積Y2. DammyTxt slots 3 to 7 still hold the X
        ' boxes from the loop above and are not read.
        For cXT = 0 To 2

            If Abs(mdl変数IO設計条件外力.g積Y(cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g積Y(cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If

        Next
        'TxtFKajyuSekiHwl,TxtFKajyuSekiLwl,TxtFKajyuSekiXwl
        DammyTxt(0) = TxtFKajyuSekiHwl0
        DammyTxt(1) = TxtFKajyuSekiHwl1
        DammyTxt(2) = TxtFKajyuSekiHwl2
        DammyTxt(3) = TxtFKajyuSekiHwl3
        ' Rows 0, 1 and 2 of g積F follow the Hwl, Lwl and Xwl boxes, four values each.
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g積F(0, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g積F(0, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If

        Next


        ' The Lwl boxes replace the Hwl boxes in slots 0 to 3 after the Hwl loop has finished.
        DammyTxt(0) = TxtFKajyuSekiLwl0
        DammyTxt(1) = TxtFKajyuSekiLwl1
        DammyTxt(2) = TxtFKajyuSekiLwl2
        DammyTxt(3) = TxtFKajyuSekiLwl3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g積F(1, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g積F(1, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = TxtFKajyuSekiXwl0
        DammyTxt(1) = TxtFKajyuSekiXwl1
        DammyTxt(2) = TxtFKajyuSekiXwl2
        DammyTxt(3) = TxtFKajyuSekiXwl3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g積F(2, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g積F(2, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        '------------------Sokujyo
        If Abs(mdl変数IO設計条件外力.JK_Jo_側(0) - Val(TxtSokuJyo0.Text) _
             ) < Ds Or CKSw = 0 Then
            ' TxtSokuJyo0 and TxtSokuJyo1 fill JK_Jo_側; TxtSokuJyo2 and TxtSokuJyo3 fill JK_Ji_側.
            mdl変数IO設計条件外力.JK_Jo_側(0) = funMarume(Val(TxtSokuJyo0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(mdl変数IO設計条件外力.JK_Jo_側(1) - Val(TxtSokuJyo1.Text) _
             ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.JK_Jo_側(1) = funMarume(Val(TxtSokuJyo1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' JK_Ji_側 takes TxtSokuJyo2 and TxtSokuJyo3 into indices 0 and 1.
        If Abs(mdl変数IO設計条件外力.JK_Ji_側(0) - Val(TxtSokuJyo2.Text) _
                 ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.JK_Ji_側(0) = funMarume(Val(TxtSokuJyo2.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        If Abs(mdl変数IO設計条件外力.JK_Ji_側(1) - Val(TxtSokuJyo3.Text) _
                 ) < Ds Or CKSw = 0 Then
            mdl変数IO設計条件外力.JK_Ji_側(1) = funMarume(Val(TxtSokuJyo3.Text), 0.001, 0)
        Else
            GetValue = 1
        End If


        'TxtJK_Jo_底,TxtJK_Ji_底
        Dim J1 As Integer
        Dim J2 As Integer
        Dim J3 As Integer

        DammyTxt(0) = TxtJK_Jo_底HA
        DammyTxt(1) = TxtJK_Jo_底HB
        DammyTxt(2) = TxtJK_Jo_底HC
        DammyTxt(3) = TxtJK_Jo_底HD
        DammyTxt(4) = TxtJK_Jo_底HE
        DammyTxt(5) = TxtJK_Jo_底HF
        DammyTxt(6) = TxtJK_Jo_底HG
        DammyTxt(7) = TxtJK_Jo_底HH

        ' The first index of JK_Jo_底 and JK_Ji_底 follows the H, L and X box sets; the second runs
        ' over the A to H boxes.
        For J1 = 0 To 7
            ' Example: J1 = 4 reads TxtJK_Jo_底HE into JK_Jo_底(0, 4).
            If Abs(mdl変数IO設計条件外力.JK_Jo_底(0, J1) - Val(DammyTxt(J1).Text) _
                ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Jo_底(0, J1) = funMarume(Val(DammyTxt(J1).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = TxtJK_Jo_底LA
        DammyTxt(1) = TxtJK_Jo_底LB
        DammyTxt(2) = TxtJK_Jo_底LC
        DammyTxt(3) = TxtJK_Jo_底LD
        DammyTxt(4) = TxtJK_Jo_底LE
        DammyTxt(5) = TxtJK_Jo_底LF
        DammyTxt(6) = TxtJK_Jo_底LG
        DammyTxt(7) = TxtJK_Jo_底LH
        For J2 = 0 To 7
            If Abs(mdl変数IO設計条件外力.JK_Jo_底(1, J2) - Val(DammyTxt(J2).Text) _
                ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Jo_底(1, J2) = funMarume(Val(DammyTxt(J2).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = TxtJK_Jo_底XA
        DammyTxt(1) = TxtJK_Jo_底XB
        DammyTxt(2) = TxtJK_Jo_底XC
        DammyTxt(3) = TxtJK_Jo_底XD
        DammyTxt(4) = TxtJK_Jo_底XE
        DammyTxt(5) = TxtJK_Jo_底XF
        DammyTxt(6) = TxtJK_Jo_底XG
        DammyTxt(7) = TxtJK_Jo_底XH
        For J3 = 0 To 7
            If Abs(mdl変数IO設計条件外力.JK_Jo_底(2, J3) - Val(DammyTxt(J3).Text) _
                ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Jo_底(2, J3) = funMarume(Val(DammyTxt(J3).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        ' The Ji tables reuse the counters J1 to J3 and the same slot layout as the Jo tables just
        ' above.
        DammyTxt(0) = TxtJK_Ji_底HA
        DammyTxt(1) = TxtJK_Ji_底HB
        DammyTxt(2) = TxtJK_Ji_底HC
        DammyTxt(3) = TxtJK_Ji_底HD
        DammyTxt(4) = TxtJK_Ji_底HE
        DammyTxt(5) = TxtJK_Ji_底HF
        DammyTxt(6) = TxtJK_Ji_底HG
        DammyTxt(7) = TxtJK_Ji_底HH
        For J1 = 0 To 7
            If Abs(mdl変数IO設計条件外力.JK_Ji_底(0, J1) - Val(DammyTxt(J1).Text) _
                 ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Ji_底(0, J1) = funMarume(Val(DammyTxt(J1).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = TxtJK_Ji_底LA
        DammyTxt(1) = TxtJK_Ji_底LB
        DammyTxt(2) = TxtJK_Ji_底LC
        DammyTxt(3) = TxtJK_Ji_底LD
        DammyTxt(4) = TxtJK_Ji_底LE
        DammyTxt(5) = TxtJK_Ji_底LF
        DammyTxt(6) = TxtJK_Ji_底LG
        DammyTxt(7) = TxtJK_Ji_底LH
        For J2 = 0 To 7
            If Abs(mdl変数IO設計条件外力.JK_Ji_底(1, J2) - Val(DammyTxt(J2).Text) _
            ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Ji_底(1, J2) = funMarume(Val(DammyTxt(J2).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        DammyTxt(0) = TxtJK_Ji_底XA
        DammyTxt(1) = TxtJK_Ji_底XB
        DammyTxt(2) = TxtJK_Ji_底XC
        DammyTxt(3) = TxtJK_Ji_底XD
        DammyTxt(4) = TxtJK_Ji_底XE
        DammyTxt(5) = TxtJK_Ji_底XF
        DammyTxt(6) = TxtJK_Ji_底XG
        DammyTxt(7) = TxtJK_Ji_底XH
        For J3 = 0 To 7
            If Abs(mdl変数IO設計条件外力.JK_Ji_底(2, J3) - Val(DammyTxt(J3).Text) _
                ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.JK_Ji_底(2, J3) = funMarume(Val(DammyTxt(J3).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        'g上JoF H
        DammyTxt(0) = TxtFKajyuJoH0
        ' Rows 0 to 2 of g上JoF and g上JiF follow the H, L and X box sets.
        DammyTxt(1) = TxtFKajyuJoH1
        DammyTxt(2) = TxtFKajyuJoH2
        DammyTxt(3) = TxtFKajyuJoH3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JoF(0, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JoF(0, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        'g上JoF L
        DammyTxt(0) = TxtFKajyuJoL0
        ' The L set fills row 1 of g上JoF after the H set has been read from the same four slots.
        DammyTxt(1) = TxtFKajyuJoL1
        DammyTxt(2) = TxtFKajyuJoL2
        DammyTxt(3) = TxtFKajyuJoL3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JoF(1, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JoF(1, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        'g上JoF X
        DammyTxt(0) = TxtFKajyuJoX0
        DammyTxt(1) = TxtFKajyuJoX1
        DammyTxt(2) = TxtFKajyuJoX2
        DammyTxt(3) = TxtFKajyuJoX3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JoF(2, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JoF(2, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        'g上JiF H
        DammyTxt(0) = TxtFKajyuJiH0
        ' g上JiF mirrors g上JoF: rows 0 to 2 come from the H, L and X boxes, four columns each.
        DammyTxt(1) = TxtFKajyuJiH1
        DammyTxt(2) = TxtFKajyuJiH2
        DammyTxt(3) = TxtFKajyuJiH3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JiF(0, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JiF(0, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        'g上JiF L
        DammyTxt(0) = TxtFKajyuJiL0
        DammyTxt(1) = TxtFKajyuJiL1
        DammyTxt(2) = TxtFKajyuJiL2
        DammyTxt(3) = TxtFKajyuJiL3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JiF(1, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JiF(1, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next
        'g上JiF X
        DammyTxt(0) = TxtFKajyuJiX0
        DammyTxt(1) = TxtFKajyuJiX1
        DammyTxt(2) = TxtFKajyuJiX2
        DammyTxt(3) = TxtFKajyuJiX3
        For cXT = 0 To 3
            If Abs(mdl変数IO設計条件外力.g上JiF(2, cXT) - Val(DammyTxt(cXT).Text) _
                    ) < Ds Or CKSw = 0 Then
                mdl変数IO設計条件外力.g上JiF(2, cXT) = funMarume(Val(DammyTxt(cXT).Text), 0.001, 0)
            Else
                GetValue = 1
            End If
        Next

        '**********************
        'Jo引波Sw=0:引波力無し
        'Jo引波Sw=1:引波力有り
        If RadioJo引波Sw0.Checked = True Then


            ' Any state other than RadioJo引波Sw0 checked stores 1.
            If mdl変数IO設計条件外力.Jo引波Sw = 0 Or CKSw = 0 Then
                mdl変数IO設計条件外力.Jo引波Sw = 0
            Else
                GetValue = 1
            End If
        Else
            ' Jo引波Sw takes only 0 or 1 here.
            If mdl変数IO設計条件外力.Jo引波Sw = 1 Or CKSw = 0 Then
                mdl変数IO設計条件外力.Jo引波Sw = 1
            Else
                GetValue = 1
            End If
        End If

        'Txt他外力Name

        If Txt他外力Name.Text = mdl変数IO設計条件外力.g他外力Name Or CKSw = 0 Then
            ' g他外力Name is compared as exact text, so a name changed only by a trailing space still
            ' counts as a difference.
            mdl変数IO設計条件外力.g他外力Name = Txt他外力Name.Text
        Else
            GetValue = 1
        End If

        'Txt他外力G1
        If Abs(mdl変数IO設計条件外力.g他外力G1 - Val(Txt他外力G1.Text) _
            ) < Ds Or CKSw = 0 Then
            ' The other external force values go through funMarume with 0.1.
            mdl変数IO設計条件外力.g他外力G1 = funMarume(Val(Txt他外力G1.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        'Txt他外力G2
        If Abs(mdl変数IO設計条件外力.g他外力G2 - Val(Txt他外力G2.Text) _
            ) < Ds Or CKSw = 0 Then
            ' g他外力G1 and g他外力G2 are compared with Ds, although they are stored through funMarume
            ' with 0.1.
            mdl変数IO設計条件外力.g他外力G2 = funMarume(Val(Txt他外力G2.Text), 0.1, 0)
        Else
            GetValue = 1
        End If


        'AeC_GRID他外力法直底
        If Get_Grid_他外力(AeC_GRID他外力法直底, mdl変数IO設計条件外力.g他外力法直底, CKSw) = 1 Then
            ' Each of the three grids of other external forces is stored or compared by
            ' Get_Grid_他外力, which returns 1 on a difference.
            GetValue = 1
        End If
        'AeC_GRID他外力法平底
        If Get_Grid_他外力(AeC_GRID他外力法平底, mdl変数IO設計条件外力.g他外力法平底, CKSw) = 1 Then
            ' Each grid call is independent, so all three grids are handled even when an earlier
            ' one already returned 1.
            GetValue = 1
        End If
        'AeC_GRID他外力法直フ
        If Get_Grid_他外力(AeC_GRID他外力法直フ, mdl変数IO設計条件外力.g他外力法直フ, CKSw) = 1 Then
            GetValue = 1
        End If

        'txtKesu1_0,txtKesu1_1,txtKesu1_2,txtKesu1_3,txtKesu1_4,txtKesu1_5,txtKesu1_6,txtKesu1_7,
        'txtKesu1_12,txtKesu1_14,txtKesu1_16,txtKesu1_18,txtKesu1_28,txtKesu1_30,txtKesu1_32,
        'txtKesu1_20,txtKesu1_21,txtKesu1_22,txtKesu1_23,txtKesu1_24,txtKesu1_25,txtKesu1_26,txtKesu1_27

        If Abs(Ke.J.JiJu(0) - Val(txtKesu1_0.Text) _
             ) < 0.01 Or CKSw = 0 Then
            ' Load factors use a looser 0.01 tolerance and a funMarume argument of 0.1. A text
            ' value within 0.01 of the stored factor, e.g. 1.105 against 1.1, counts as unchanged
            ' and is then written back through funMarume.
            Ke.J.JiJu(0) = funMarume(Val(txtKesu1_0.Text), 0.1, 0)
        Else
            ' Example: a stored 1.1 and a box holding "1.12" differ by 0.02, over the 0.01
            ' tolerance, so a difference is reported.
            GetValue = 1
        End If
        ' Ke.J.JiJu(1) comes from txtKesu1_1, next to index 0 from txtKesu1_0.
        If Abs(Ke.J.JiJu(1) - Val(txtKesu1_1.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.JiJu(1) = funMarume(Val(txtKesu1_1.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.SeiSui(0) - Val(txtKesu1_2.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.SeiSui(0) = funMarume(Val(txtKesu1_2.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.SeiSui(1) - Val(txtKesu1_3.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.SeiSui(1) = funMarume(Val(txtKesu1_3.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.Han(0) - Val(txtKesu1_4.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.Han(0) = funMarume(Val(txtKesu1_4.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.Han(1) - Val(txtKesu1_5.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.Han(1) = funMarume(Val(txtKesu1_5.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.Jyousai(0) - Val(txtKesu1_6.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.Jyousai(0) = funMarume(Val(txtKesu1_6.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.J.Jyousai(1) - Val(txtKesu1_7.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.J.Jyousai(1) = funMarume(Val(txtKesu1_7.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' The box numbers here are 12, 14, 16, 18, 28, 30 and 32, so the numbering does not follow
        ' the order of the members.
        If Abs(Ke.Ji.JiJu - Val(txtKesu1_12.Text) _
             ) < 0.01 Or CKSw = 0 Then
            ' Ke.Ji members are single values, while the Ke.J members above are pairs at indices 0
            ' and 1.
            Ke.Ji.JiJu = funMarume(Val(txtKesu1_12.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.SeiSui - Val(txtKesu1_14.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.SeiSui = funMarume(Val(txtKesu1_14.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.Jyousai - Val(txtKesu1_16.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.Jyousai = funMarume(Val(txtKesu1_16.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.Han - Val(txtKesu1_18.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.Han = funMarume(Val(txtKesu1_18.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.Suiatu - Val(txtKesu1_28.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.Suiatu = funMarume(Val(txtKesu1_28.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.Doatu - Val(txtKesu1_30.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.Doatu = funMarume(Val(txtKesu1_30.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.Ji.DouSuiatu - Val(txtKesu1_32.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.Ji.DouSuiatu = funMarume(Val(txtKesu1_32.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' The Ke.S arrays take indices 0 and 1 from boxes 20 to 27.
        If Abs(Ke.S.JiJu(0) - Val(txtKesu1_20.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.JiJu(0) = funMarume(Val(txtKesu1_20.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.JiJu(1) - Val(txtKesu1_21.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.JiJu(1) = funMarume(Val(txtKesu1_21.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.SeiSui1(0) - Val(txtKesu1_22.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.SeiSui1(0) = funMarume(Val(txtKesu1_22.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.SeiSui1(1) - Val(txtKesu1_23.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.SeiSui1(1) = funMarume(Val(txtKesu1_23.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.SeiSui2(0) - Val(txtKesu1_24.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.SeiSui2(0) = funMarume(Val(txtKesu1_24.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.SeiSui2(1) - Val(txtKesu1_25.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.SeiSui2(1) = funMarume(Val(txtKesu1_25.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.K(0) - Val(txtKesu1_26.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.K(0) = funMarume(Val(txtKesu1_26.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Ke.S.K(1) - Val(txtKesu1_27.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Ke.S.K(1) = funMarume(Val(txtKesu1_27.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        'txtKesu2_0～txtKesu2_42

        If Abs(Bo.J.JiJu(0) - Val(txtKesu2_0.Text) _
             ) < 0.01 Or CKSw = 0 Then
            ' Same tolerance and funMarume argument as the Ke factors.
            Bo.J.JiJu(0) = funMarume(Val(txtKesu2_0.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.J.JiJu(1) - Val(txtKesu2_1.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.JiJu(1) = funMarume(Val(txtKesu2_1.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.J.SeiSui(0) - Val(txtKesu2_2.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.SeiSui(0) = funMarume(Val(txtKesu2_2.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.SeiSui(1) - Val(txtKesu2_3.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.SeiSui(1) = funMarume(Val(txtKesu2_3.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.Han(0) - Val(txtKesu2_4.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Han(0) = funMarume(Val(txtKesu2_4.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.Han(1) - Val(txtKesu2_5.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Han(1) = funMarume(Val(txtKesu2_5.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' Bo.J.Doatu(0) and (1) come from txtKesu2_6 and txtKesu2_7.
        If Abs(Bo.J.Doatu(0) - Val(txtKesu2_6.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Doatu(0) = funMarume(Val(txtKesu2_6.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.Doatu(1) - Val(txtKesu2_7.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Doatu(1) = funMarume(Val(txtKesu2_7.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.Suiatu(0) - Val(txtKesu2_8.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Suiatu(0) = funMarume(Val(txtKesu2_8.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.J.Suiatu(1) - Val(txtKesu2_9.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.J.Suiatu(1) = funMarume(Val(txtKesu2_9.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        ' Bo.H takes three values, indices 0 to 2, for JiJu, SeiSui, Han, Yo and DHan. Doatu1,
        ' Doatu2, Suiatu, DSuiatu and HA below take two.
        If Abs(Bo.H.JiJu(0) - Val(txtKesu2_10.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.JiJu(0) = funMarume(Val(txtKesu2_10.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.H.JiJu(1) - Val(txtKesu2_11.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.JiJu(1) = funMarume(Val(txtKesu2_11.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.H.JiJu(2) - Val(txtKesu2_12.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.JiJu(2) = funMarume(Val(txtKesu2_12.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.SeiSui(0) - Val(txtKesu2_13.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.SeiSui(0) = funMarume(Val(txtKesu2_13.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.SeiSui(1) - Val(txtKesu2_14.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.SeiSui(1) = funMarume(Val(txtKesu2_14.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.SeiSui(2) - Val(txtKesu2_15.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.SeiSui(2) = funMarume(Val(txtKesu2_15.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.H.Han(0) - Val(txtKesu2_16.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Han(0) = funMarume(Val(txtKesu2_16.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Han(1) - Val(txtKesu2_17.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Han(1) = funMarume(Val(txtKesu2_17.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Han(2) - Val(txtKesu2_18.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Han(2) = funMarume(Val(txtKesu2_18.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Yo(0) - Val(txtKesu2_19.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Yo(0) = funMarume(Val(txtKesu2_19.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Yo(1) - Val(txtKesu2_20.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Yo(1) = funMarume(Val(txtKesu2_20.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Yo(2) - Val(txtKesu2_21.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Yo(2) = funMarume(Val(txtKesu2_21.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        ' DHan(0) to DHan(2) come from boxes 22 to 24.
        If Abs(Bo.H.DHan(0) - Val(txtKesu2_22.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.DHan(0) = funMarume(Val(txtKesu2_22.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.DHan(1) - Val(txtKesu2_23.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.DHan(1) = funMarume(Val(txtKesu2_23.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.DHan(2) - Val(txtKesu2_24.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.DHan(2) = funMarume(Val(txtKesu2_24.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Doatu1(0) - Val(txtKesu2_25.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Doatu1(0) = funMarume(Val(txtKesu2_25.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Doatu1(1) - Val(txtKesu2_26.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Doatu1(1) = funMarume(Val(txtKesu2_26.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ' Boxes 29 to 34 are read before boxes 27 and 28, which go to Bo.H.HA; box numbers do not
        ' follow the member order.
        If Abs(Bo.H.Doatu2(0) - Val(txtKesu2_29.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Doatu2(0) = funMarume(Val(txtKesu2_29.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.H.Doatu2(1) - Val(txtKesu2_30.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Doatu2(1) = funMarume(Val(txtKesu2_30.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.Suiatu(0) - Val(txtKesu2_31.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Suiatu(0) = funMarume(Val(txtKesu2_31.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        If Abs(Bo.H.Suiatu(1) - Val(txtKesu2_32.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.Suiatu(1) = funMarume(Val(txtKesu2_32.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.DSuiatu(0) - Val(txtKesu2_33.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.DSuiatu(0) = funMarume(Val(txtKesu2_33.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.DSuiatu(1) - Val(txtKesu2_34.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.DSuiatu(1) = funMarume(Val(txtKesu2_34.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        ' HA is read last, although its boxes are numbered 27 and 28.
        If Abs(Bo.H.HA(0) - Val(txtKesu2_27.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.HA(0) = funMarume(Val(txtKesu2_27.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.H.HA(1) - Val(txtKesu2_28.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.H.HA(1) = funMarume(Val(txtKesu2_28.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ''''''''''''''''''
        If Abs(Bo.S.JiJu(0) - Val(txtKesu2_35.Text) _
             ) < 0.01 Or CKSw = 0 Then
            ' Bo.S mirrors Ke.S: JiJu, SeiSui1, SeiSui2 and K at indices 0 and 1, from boxes 35 to
            ' 42.
            Bo.S.JiJu(0) = funMarume(Val(txtKesu2_35.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.JiJu(1) - Val(txtKesu2_36.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.JiJu(1) = funMarume(Val(txtKesu2_36.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.SeiSui1(0) - Val(txtKesu2_37.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.SeiSui1(0) = funMarume(Val(txtKesu2_37.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.SeiSui1(1) - Val(txtKesu2_38.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.SeiSui1(1) = funMarume(Val(txtKesu2_38.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.SeiSui2(0) - Val(txtKesu2_39.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.SeiSui2(0) = funMarume(Val(txtKesu2_39.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.SeiSui2(1) - Val(txtKesu2_40.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.SeiSui2(1) = funMarume(Val(txtKesu2_40.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        ' Bo.S.K(0) and Bo.S.K(1) are the last load factors read before the safety factors.
        If Abs(Bo.S.K(0) - Val(txtKesu2_41.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.K(0) = funMarume(Val(txtKesu2_41.Text), 0.1, 0)
        Else
            GetValue = 1
        End If
        If Abs(Bo.S.K(1) - Val(txtKesu2_42.Text) _
             ) < 0.01 Or CKSw = 0 Then
            Bo.S.K(1) = funMarume(Val(txtKesu2_42.Text), 0.1, 0)
        Else
            GetValue = 1
        End If

        ''--------------------------------------------
        'txtKesu3_GmB0,txtKesu3_GmB1,txtKesu3_GmB2,txtKesu3_GmB3,txtKesu3_GmB4,txtKesu3_GmB5,txtKesu3_GmB6,
        'txtKesu3_GmB7,txtKesu3_Gmi永続,txtKesu3_Gmi変動,txtKesu3_Gmi地震,txtKesu3_Gmi2,txtKesu3_Gmi3,
        'txtKesu3_Gmm0,txtKesu3_Gmm1,txtKesu3_Gmm2,txtKesu3_Gmm3,txtKesu3_Gmm4,txtKesu3_Gmm5,
        'txtしきい値,Radio疲労Sw1,Radio疲労Sw2

        If Abs(GmB.SuMa(1) - Val(txtKesu3_GmB0.Text) _
             ) < 0.01 Or CKSw = 0 Then
            ' Safety factors use a 0.01 tolerance and a funMarume argument of 0.01. Only indices 1
            ' and 3 of SuMa, SuSeC and SuSeS are taken from the screen.
            GmB.SuMa(1) = funMarume(Val(txtKesu3_GmB0.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.SuMa(3) - Val(txtKesu3_GmB1.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.SuMa(3) = funMarume(Val(txtKesu3_GmB1.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        ' GmB.Si and GmB.Hi are single values placed between the paired SuMa and SuSe entries.
        If Abs(GmB.Si - Val(txtKesu3_GmB2.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.Si = funMarume(Val(txtKesu3_GmB2.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.Hi - Val(txtKesu3_GmB3.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.Hi = funMarume(Val(txtKesu3_GmB3.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.SuSeC(1) - Val(txtKesu3_GmB4.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.SuSeC(1) = funMarume(Val(txtKesu3_GmB4.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.SuSeC(3) - Val(txtKesu3_GmB5.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.SuSeC(3) = funMarume(Val(txtKesu3_GmB5.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.SuSeS(1) - Val(txtKesu3_GmB6.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.SuSeS(1) = funMarume(Val(txtKesu3_GmB6.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmB.SuSeS(3) - Val(txtKesu3_GmB7.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmB.SuSeS(3) = funMarume(Val(txtKesu3_GmB7.Text), 0.01, 0)
        Else
            GetValue = 1
        End If

        ' GmI takes five single values, none of them an array here.
        If Abs(GmI.SuEizoku - Val(txtKesu3_Gmi永続.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmI.SuEizoku = funMarume(Val(txtKesu3_Gmi永続.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmI.SuHendou - Val(txtKesu3_Gmi変動.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmI.SuHendou = funMarume(Val(txtKesu3_Gmi変動.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmI.SuJi - Val(txtKesu3_Gmi地震.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmI.SuJi = funMarume(Val(txtKesu3_Gmi地震.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmI.Si - Val(txtKesu3_Gmi2.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmI.Si = funMarume(Val(txtKesu3_Gmi2.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmI.Hi - Val(txtKesu3_Gmi3.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmI.Hi = funMarume(Val(txtKesu3_Gmi3.Text), 0.01, 0)
        Else
            GetValue = 1
        End If

        ' GmM.C and GmM.t use indices 1 to 3.
        If Abs(GmM.C(1) - Val(txtKesu3_Gmm0.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.C(1) = funMarume(Val(txtKesu3_Gmm0.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmM.C(2) - Val(txtKesu3_Gmm1.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.C(2) = funMarume(Val(txtKesu3_Gmm1.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmM.C(3) - Val(txtKesu3_Gmm2.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.C(3) = funMarume(Val(txtKesu3_Gmm2.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        ' GmM.t(1) to GmM.t(3) come from txtKesu3_Gmm3 to txtKesu3_Gmm5.
        If Abs(GmM.t(1) - Val(txtKesu3_Gmm3.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.t(1) = funMarume(Val(txtKesu3_Gmm3.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmM.t(2) - Val(txtKesu3_Gmm4.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.t(2) = funMarume(Val(txtKesu3_Gmm4.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        If Abs(GmM.t(3) - Val(txtKesu3_Gmm5.Text) _
             ) < 0.01 Or CKSw = 0 Then
            GmM.t(3) = funMarume(Val(txtKesu3_Gmm5.Text), 0.01, 0)
        Else
            GetValue = 1
        End If
        '-------------------------------------

        Hensu.SikiiV = Val(txtしきい値.Text) / 100

        'ここで微調整
        If Hensu.SikiiV < 0.01 Then
            ' SikiiV is entered as a percentage and converted to a fraction on every call. It has
            ' no comparison, so it never affects the result. Below 1 percent it becomes 0, and
            ' from 100 percent up it is capped at 1. Example: "0.5" gives 0.005, then 0; "50"
            ' gives 0.5; "150" gives 1.5, then 1.0.
            Hensu.SikiiV = 0
        ElseIf Hensu.SikiiV >= 1.0 Then
            ' The cap uses >=, so exactly 1.0 stays 1.0, and the floor uses <, so exactly 0.01
            ' stays 0.01. Example: "1" gives 0.01, which is kept.
            Hensu.SikiiV = 1.0
        End If

        ' 疲労Sw counts from 1, so slot 0 still holds an earlier button and is not read.
        DammyRadio(1) = Radio疲労Sw1
        DammyRadio(2) = Radio疲労Sw2
        For cCt = 1 To 2
            If DammyRadio(cCt).Checked = True Then
                ' 疲労Sw is a module value outside the design data and takes 1 or 2.
                If 疲労Sw = cCt Or CKSw = 0 Then
                    疲労Sw = cCt
                Else
                    GetValue = 1
                End If
            End If
        Next

        'txtHiItem積K,txtHiItem積F0,txtHiItem積F1,txtHiItem積F2,txtHiItem積F3

        If Abs(Hi_Item(0).積K - Val(txtHiItem積K.Text) _
             ) < 0.001 Or CKSw = 0 Then
            ' These fatigue inputs use a 0.001 tolerance instead of Ds.
            Hi_Item(0).積K = funMarume(Val(txtHiItem積K.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(Hi_Item(0).積F(0) - Val(txtHiItem積F0.Text) _
             ) < 0.001 Or CKSw = 0 Then
            Hi_Item(0).積F(0) = funMarume(Val(txtHiItem積F0.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(Hi_Item(0).積F(1) - Val(txtHiItem積F1.Text) _
             ) < 0.001 Or CKSw = 0 Then
            Hi_Item(0).積F(1) = funMarume(Val(txtHiItem積F1.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(Hi_Item(0).積F(2) - Val(txtHiItem積F2.Text) _
             ) < 0.001 Or CKSw = 0 Then
            Hi_Item(0).積F(2) = funMarume(Val(txtHiItem積F2.Text), 0.001, 0)
        Else
            GetValue = 1
        End If
        If Abs(Hi_Item(0).積F(3) - Val(txtHiItem積F3.Text) _
             ) < 0.001 Or CKSw = 0 Then
            Hi_Item(0).積F(3) = funMarume(Val(txtHiItem積F3.Text), 0.001, 0)
        Else
            GetValue = 1
        End If

        ' The second fatigue item copies 積K from the first and has its 積F values zeroed on every
        ' call, in both modes. Any values placed in Hi_Item(1) elsewhere are overwritten here.
        Hi_Item(1).積K = Hi_Item(0).積K
        Hi_Item(1).積F(0) = 0
        Hi_Item(1).積F(1) = 0
        Hi_Item(1).積F(2) = 0
        Hi_Item(1).積F(3) = 0
        'txtMWL0,txtMWL1
        '常時 0,変動 1
        For cXT = 0 To 1
            ' Iteration 0 reads the boxes ending in 0 into Hi_Item(0), and iteration 1 reads those
            ' ending in 1 into Hi_Item(1).
            Dim TextBoxCount As TextBox

            ' TextBoxCount is reassigned before every use, so each read takes the box for the
            ' current cXT.
            If cXT = 0 Then
                TextBoxCount = txtMWL0
            Else
                TextBoxCount = txtMWL1
            End If

            ' SMWL, Hmax(1) and Kn(1) use a 0.001 tolerance.
            If Abs(Hi_Item(cXT).SMWL - Val(TextBoxCount.Text)) < 0.001 Or CKSw = 0 Then
                ' In iteration 1, Hi_Item(1) is compared and stored here and below. Its 積K and 積F
                ' were already set above and are not read from the screen.
                Hi_Item(cXT).SMWL = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHDMax0,txtHDMax1

            If cXT = 0 Then
                TextBoxCount = txtHDMax0
            Else
                TextBoxCount = txtHDMax1
            End If

            ' Hmax and Kn are stored at index 1 only.
            If Abs(Hi_Item(cXT).Hmax(1) - Val(TextBoxCount.Text)) < 0.001 Or CKSw = 0 Then
                Hi_Item(cXT).Hmax(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtN0,txtN1

            If cXT = 0 Then
                TextBoxCount = txtN0
            Else
                TextBoxCount = txtN1
            End If

            If Abs(Hi_Item(cXT).Kn(1) - Val(TextBoxCount.Text)) < 0.001 Or CKSw = 0 Then
                Hi_Item(cXT).Kn(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHHanGaiY0,txtHHanGaiY1,txtHHanNaiY0,txtHHanNaiY1,txtHHanHabaY0,txtHHanHabaY1
            'txtHHanGaiT0,txtHHanGaiT1,txtHHanNaiT0,txtHHanNaiT1,txtHHanHabaT0,txtHHanHabaT1
            'txtHHanGaiS0,txtHHanGaiS1,txtHHanNaiS0,txtHHanNaiS1,txtHHanHabaS0,txtHHanHabaS1

            Dim TextBoxCountGai As TextBox
            ' The three box variables are reassigned for each of the Y, T and S sets within one
            ' iteration.
            Dim TextBoxCountNai As TextBox
            Dim TextBoxCountHaba As TextBox

            If cXT = 0 Then
                TextBoxCountGai = txtHHanGaiY0
                TextBoxCountNai = txtHHanNaiY0
                TextBoxCountHaba = txtHHanHabaY0
            Else
                TextBoxCountGai = txtHHanGaiY1
                TextBoxCountNai = txtHHanNaiY1
                TextBoxCountHaba = txtHHanHabaY1
            End If

            ' Same Max, Min and Muki rule as the HanB tables; Muki is written only when storing.
            If Val(TextBoxCountGai.Text) < Val(TextBoxCountNai.Text) Then
                ' Example: outer 0.3 and inner 0.9 give YHMax(1) 0.9, YHMin(1) 0.3 and, in store
                ' mode, YHMuki(1) 1.
                If Abs(Hi_Item(cXT).YHMax(1) - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).YHMax(1) = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If Abs(Hi_Item(cXT).YHMin(1) - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).YHMin(1) = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                ' In check mode YHMuki keeps its earlier value even when Max and Min pass their
                ' comparisons.
                If CKSw = 0 Then
                    Hi_Item(cXT).YHMuki(1) = 1
                End If
            Else
                If Abs(Hi_Item(cXT).YHMax(1) - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).YHMax(1) = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If

                If Abs(Hi_Item(cXT).YHMin(1) - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).YHMin(1) = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If

                If CKSw = 0 Then
                    Hi_Item(cXT).YHMuki(1) = 2
                End If
            End If

            ' The width is read once after the ordering branch, so it does not depend on which box
            ' was larger.
            If Abs(Hi_Item(cXT).YHHaba(1) - Val(TextBoxCountHaba.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).YHHaba(1) = funMarume(Val(TextBoxCountHaba.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHHanGaiT0,txtHHanGaiT1,txtHHanNaiT0,txtHHanNaiT1,txtHHanHabaT0,txtHHanHabaT1
            If cXT = 0 Then
                TextBoxCountGai = txtHHanGaiT0
                TextBoxCountNai = txtHHanNaiT0
                TextBoxCountHaba = txtHHanHabaT0
            Else
                TextBoxCountGai = txtHHanGaiT1
                TextBoxCountNai = txtHHanNaiT1
                TextBoxCountHaba = txtHHanHabaT1
            End If

            ' The T set follows the same ordering rule, writing THMax, THMin and THMuki at index
            ' 1.
            If Val(TextBoxCountGai.Text) < Val(TextBoxCountNai.Text) Then

                If Abs(Hi_Item(cXT).THMax(1) - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).THMax(1) = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If Abs(Hi_Item(cXT).THMin(1) - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).THMin(1) = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If CKSw = 0 Then
                    Hi_Item(cXT).THMuki(1) = 1
                End If
            Else
                If Abs(Hi_Item(cXT).THMax(1) - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).THMax(1) = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If Abs(Hi_Item(cXT).THMin(1) - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).THMin(1) = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If CKSw = 0 Then
                    Hi_Item(cXT).THMuki(1) = 2
                End If
            End If

            If Abs(Hi_Item(cXT).THHaba(1) - Val(TextBoxCountHaba.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).THHaba(1) = funMarume(Val(TextBoxCountHaba.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHHanGaiS0,txtHHanGaiS1,txtHHanNaiS0,txtHHanNaiS1,txtHHanHabaS0,txtHHanHabaS1

            If cXT = 0 Then
                ' The S boxes are the third set per item and the last to use these three variables
                ' in an iteration.
                TextBoxCountGai = txtHHanGaiS0
                TextBoxCountNai = txtHHanNaiS0
                TextBoxCountHaba = txtHHanHabaS0
            Else
                TextBoxCountGai = txtHHanGaiS1
                TextBoxCountNai = txtHHanNaiS1
                TextBoxCountHaba = txtHHanHabaS1
            End If

            ' The S set stores plain members, while the Y and T sets above store element 1 of
            ' arrays.
            If Val(TextBoxCountGai.Text) < Val(TextBoxCountNai.Text) Then
                If Abs(Hi_Item(cXT).SHMax - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).SHMax = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If

                If Abs(Hi_Item(cXT).SHMin - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).SHMin = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If

                If CKSw = 0 Then
                    Hi_Item(cXT).SHMuki = 1
                End If
            Else
                If Abs(Hi_Item(cXT).SHMax - Val(TextBoxCountGai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).SHMax = funMarume(Val(TextBoxCountGai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If Abs(Hi_Item(cXT).SHMin - Val(TextBoxCountNai.Text)) < Ds Or CKSw = 0 Then
                    Hi_Item(cXT).SHMin = funMarume(Val(TextBoxCountNai.Text), 0.001, 0)
                Else
                    GetValue = 1
                End If
                If CKSw = 0 Then
                    Hi_Item(cXT).SHMuki = 2
                End If
            End If

            If Abs(Hi_Item(cXT).SHHaba - Val(TextBoxCountHaba.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).SHHaba = funMarume(Val(TextBoxCountHaba.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHYYo_0,txtHYYo_1
            If cXT = 0 Then
                ' txtHYYo_0 feeds Hi_Item(0) and txtHYYo_1 feeds Hi_Item(1).
                TextBoxCount = txtHYYo_0
            Else
                TextBoxCount = txtHYYo_1
            End If

            ' YYo, YYo2, TYo and TYo2 are stored at index 1 only.
            If Abs(Hi_Item(cXT).YYo(1) - Val(TextBoxCount.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).YYo(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHYYo2_0,txtHYYo2_1
            If cXT = 0 Then
                TextBoxCount = txtHYYo2_0
            Else
                TextBoxCount = txtHYYo2_1
            End If
            If Abs(Hi_Item(cXT).YYo2(1) - Val(TextBoxCount.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).YYo2(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHTYo_0,txtHTYo_1
            If cXT = 0 Then
                TextBoxCount = txtHTYo_0
            Else
                TextBoxCount = txtHTYo_1
            End If

            If Abs(Hi_Item(cXT).TYo(1) - Val(TextBoxCount.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).TYo(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

            'txtHTYo2_0,txtHTYo2_1
            If cXT = 0 Then
                TextBoxCount = txtHTYo2_0
            Else
                TextBoxCount = txtHTYo2_1
            End If

            ' TYo2 is the last per-item value. After both iterations, each Hi_Item has its index-1
            ' values filled from its own set of boxes.
            If Abs(Hi_Item(cXT).TYo2(1) - Val(TextBoxCount.Text)) < Ds Or CKSw = 0 Then
                Hi_Item(cXT).TYo2(1) = funMarume(Val(TextBoxCount.Text), 0.001, 0)
            Else
                GetValue = 1
            End If

        Next

        ' AeC_GRID2 feeds Hi_Item(0) and AeC_GRID3 feeds Hi_Item(1).
        If Get_Grid_波圧(AeC_GRID2, Hi_Item(0).YHa(1), CKSw) = 1 Then
            ' Both fatigue grids are passed the YHa(1) member of their item. A return of 1 from
            ' either one sets the result.
            GetValue = 1
        End If

        If Get_Grid_波圧(AeC_GRID3, Hi_Item(1).YHa(1), CKSw) = 1 Then
            GetValue = 1
        End If

        '重要---------------------------------
        gkntFnl.ini()

        ' These adjustments come after gkntFnl.ini() and use the stored values, so in check mode
        ' they follow the stored data even where the screen differs. A draft under 0.0001 clears
        ' Fu.
        If mdl変数IO設計条件外力.gWL.Kissui < 0.0001 Then
            '浮上り
            gkntFnl.Fu = 0
        End If

        '--------------
        If mdl変数IO設計条件外力.gWL.XWLName = "" Then
            ' A blank XWL name clears XWL.
            gkntFnl.XWL = 0
        End If

        ' With 係防Sw = 1, Hi is cleared; otherwise Jsn is cleared. In both branches, Si is also
        ' cleared when 設計Sw = 0.
        If mdl変数IO設計条件外力.係防Sw = 1 Then
            ' Nothing in this block sets a gkntFnl item back to a nonzero value, so each call
            ' starts from what gkntFnl.ini() leaves and only removes items.
            gkntFnl.Hi = 0
            If mdl変数IO設計条件外力.設計Sw = 0 Then '設計Sw=0:供用時
                gkntFnl.Si = 0
            End If
        Else
            ' This branch is reached for every 係防Sw other than 1, including 2 and any other stored
            ' value.
            gkntFnl.Jsn = 0
            If mdl変数IO設計条件外力.設計Sw = 0 Then '設計Sw=0:供用時
                gkntFnl.Si = 0
            End If
        End If

        ' JL2Flg is reset on every call. It becomes 1 only when 設計Sw = 1 and 係防Sw = 1. It is then
        ' always 1 when KeiExtendSw is 1. With KeiExtendSw = 0 it is 1 only when row 4 of the
        ' general table has a width above 1e-7. Row 4 is one of the three rows read in that
        ' layout.
        JL2Flg = 0
        If mdl変数IO設計条件外力.設計Sw = 1 And mdl変数IO設計条件外力.係防Sw = 1 Then
            ' KeiExtendSw is the stored value, so in check mode an unstored change to ChkKPtn does
            ' not change JL2Flg.
            If mdl変数IO設計条件外力.KeiExtendSw = 0 Then
                ' Example: a stored gHanK(4, 0).Haba of 0.5 sets JL2Flg to 1, while 0 leaves it at
                ' 0.
                If mdl変数IO設計条件外力.gHanK(4, 0).Haba > 0.0000001 Then JL2Flg = 1
            Else
                JL2Flg = 1
            End If
        End If
    End Function
End Class
