Option Strict Off
Option Explicit On
Partial Module MdlKajyuG
    '********************************************************************************
    '　機能：荷重一覧表の出力（ComKei結合によるMdlKajyu3を参考)
    '　引数：	Byval OutFlg Integer OutFlg   0:PDF出力なし　1:PDF出力あり
    '　戻値：形式	:	
    '　備考：
    '********************************************************************************
    Sub 帳票G2(ByVal OutFlg As Integer)

        '小数点位置
        Dim S1 As Double, Ketap As Double
        ' KM and KT are handed to Set_KMKeta together with S1 and Ketap before any of them is
        ' used. Later, in some branches of the base-slab part, they are overwritten with short
        ' label prefixes: KM with "常" or "永", and KT with "地" or "L1". Any value Set_KMKeta left
        ' in them is lost from that point on.
        Dim KM As String, KT As String
        '分担率
        Dim i As Integer
        ' sBunFS holds share factors read from the Ke or Bo tables. The ReDim below gives it
        ' eleven entries, but only entries 0 to 3 are ever written. Entries 0 and 1 are reused
        ' with a new meaning in the floating, static and installation blocks, so each block must
        ' set them before it reads them.
        Dim sBunFS() As Double
        '出力ファイル
        Dim Filenum As Integer
        ' These loop counters are shared by many blocks. k changes role: it is a tide or case
        ' index in some loops and the point index into Z(k) in the combine loops. m is either a
        ' label index or a slot index. A nested loop must never reuse a counter that its enclosing
        ' loop is still running.
        Dim j As Integer, k As Integer, m As Integer, m2 As Integer

        '断面番号(1=一般部,2=底版)
        Dim i断面番号 As Integer
        '検討潮位(HWL=0,LWL=1,XWL=2)
        Dim iHWZ As Integer
        ' xdep is the index 0 to 3 that each side-wall block sets before use. It indexes
        ' SSK(...).S, .U, .H1 and .H2, and also CHakou, HTaniKntFlg, HTaniPrnFlg, 谷検討Flg and
        ' gDoSw. No block relies on the value left by the block before. Stxtno walks the eight
        ' check columns 0-7 in the 係防Sw = 2 part.
        Dim xdep As Integer
        Dim Stxtno As Integer
        ' tKMM and tKIM are working sets. Each combine step calls TKITool with tKMM (mode 1) or
        ' tKIM (mode 2) and a source set, and then reads point k through Z(k).P(0) and Z(k).P(1).
        ' SetIti prepares both for the current section number before any combine loop uses them.
        Dim tKMM As TKIBody, tKIM As TKIBody
        ' tKE collects U(70)/U(71) pairs per check column: column s fills entries 2s and 2s + 1.
        ' The two Set_HGP calls read entries 0-5 and 8-13, which belong to columns 0-2 and 4-6.
        Dim tKE() As Double
        ' These are the accumulators for one combined point. tMM and sSi1 serve the tKMM side and
        ' tII and sSi2 the tKIM side, with tName1, sSn1, tName2 and sSn2 as their labels. The
        ' stored slot always takes tMM or tII. sSi1 and sSi2 only matter under 荷重比較TSw = 3.
        Dim tMM() As Double, tII() As Double, sSi1() As Double, sSi2() As Double
        Dim tName1 As String, tName2 As String, sSn1 As String, sSn2 As String

        ' For each ZoA label, KST holds the text before the first colon and sKSTS the text after
        ' it, at the same index. Both arrays are sized once and rewritten block by block. An entry
        ' that a later block does not write keeps what an earlier block put there.
        Dim KST() As String, sKSTS() As String
        Dim ZoAH() As String
        ' ZoAH labels the eight check columns of the 係防Sw = 2 part. ZoAx, KSTx and sKSTSx label
        ' the four permanent-state entries that join the first and second groups when 底永続検討Sw is
        ' 1.
        Dim ZoAx() As String, KSTx() As String, sKSTSx() As String
        ' maxKei comes from Get_NMax for the current section number and is read again whenever the
        ' section changes. Every combine loop runs k from 0 to maxKei + 1.
        Dim maxKei As Integer

        ' Sr1 and Sr2 are the two water levels passed to KS, SKZ and KSD_Kai. In the split SKZ
        ' calls, Sr1 goes with the first side and Sr2 with the second. Sp2 is passed as the last
        ' argument of SKZ and SKZ_Pdw.
        Dim Sp2 As Double, Sr1 As Double, Sr2 As Double
        ' name5 is the index given to KS and SKZ in the side-wall blocks. It starts equal to xdep,
        ' and only the end-span rules change it, to 3 or 2. Stxtno2 is a first-heading flag: it
        ' stays 0 until a heading has been written in the current group.
        Dim name5 As Integer, Stxtno2 As Integer
        Dim KMMName As String
        ' tiN, tiIxx and tJxx drive the KeiExtendSw = 1 loops, and tiN is also used as a plain
        ' counter when the accumulators are cleared. tJ_ receives the return value of KeiT引波時. tJ
        ' is the 検討潮位Sw column in the 一般部 case loops.
        Dim tiN As Integer, tiIxx As Integer, tJxx As Integer, tJ_ As Integer, tJ As Integer
        ' xxx and yy turn a label row m back into its tide and side, so that KeiKento can be
        ' tested for that row.
        Dim xxx As Integer, yy As Integer
        ' These hold the four slot numbers chosen for column tiN before the combined point is
        ' stored.
        Dim KMMx As Integer, KIMx As Integer, KTI1x As Integer, KTI2x As Integer
        Dim Count As Integer

        ' Set_KMKeta runs before anything else because S1 is the second argument of every
        ' funMarume call below.
        Call Set_KMKeta(S1, Ketap, KM, KT)

        ' The ReDim also zeroes all eleven entries, so a share that a block does not set reads as
        ' 0.
        ReDim sBunFS(10)
        ' Set_PHi takes no arguments and is called once, before the listing file is opened.
        Call Set_PHi()

        ' The listing file is opened for output, so each run replaces it. It stays open to the end
        ' of the routine, and every routine given Filenum writes into it in call order.
        Filenum = FreeFile()
        FileOpen(Filenum, APP_PATH & "\K20荷重.pdt", OpenMode.Output)
        '日付の出力
        PrintLine(Filenum, "設計荷重")
        ' The title line and the DateTimeforPrn2 line are written before any branch, so every
        ' listing begins with these two lines.
        PrintLine(Filenum, DateTimeforPrn2("K20荷重.pdt"))

        'H93.6 函あるないにかかわらず出力
        '正面図(浮遊時及び施工時)---------------------------------------------------------------------
        If gkntFnl.Fu = 1 Then
            ' Lines starting with "$" carry a level tag and a .pfm name. The two-digit lines that
            ' follow are keyed values, printed in this order.
            PrintLine(Filenum, "$M0 設計荷重")
            PrintLine(Filenum, "$1  L1.pfm")
            PrintLine(Filenum, "$M1 浮遊時")
            ' 摩Sw decides both the form named here and, further down, whether Mat is subtracted in
            ' U(1). The two choices stay paired because they test the same switch.
            If (摩Sw = 1) Then
                PrintLine(Filenum, "$0  浮G1.pfm")
            Else
                PrintLine(Filenum, "$0  浮G2.pfm")
            End If

            Dim dKouR As Double
            ' dKouR is capped at 1.0 with no lower limit. Example: gKJotan 12.0, gKKatan 0.0 and
            ' Kissui 10.5 give 1.5, so 1.0 is used; Kissui 11.4 gives 0.6.
            If gKJotan - gKKatan - gWL.Kissui < 1.0 Then
                dKouR = gKJotan - gKKatan - gWL.Kissui
            Else
                dKouR = 1.0
            End If

            '底版ｺﾝｸﾘｰﾄのKoQ(ｷｬｽﾋﾟｱGは充填ｺﾝｸリｰﾄとした)
            'U[0]=（M1の浮力を計算する水位×底版（ｶﾙｼﾑｺﾝｸﾘｰﾄ)体積　（ｷｬｽﾋﾟｱGは充填ｺﾝｸリｰﾄとして計算)
            U(0) = funMarume((gWL.Kissui + dKouR - gAtu.Tei * 0.5 - gAtu.Mat) * TTJ(5), S1, 0)
            ' Code 10 prints (Kissui + dKouR − half of Tei − Mat) × TTJ(5), passed through
            ' funMarume with S1. Example: Kissui 10.5, dKouR 1.0, Tei 0.6, Mat 0.1 and TTJ(5) 10.0
            ' give (10.5 + 1.0 − 0.3 − 0.1) × 10.0 = 111.0 before funMarume.
            PrintLine(Filenum, "10  " & Format_DP(8, KetaKSw, U(0)))

            ' 係防Sw = 1 reads the Ke tables and any other value the Bo tables. Share 0 goes to
            ' SSK(1) and share 1 to SSK(2).
            If (係防Sw = 1) Then
                sBunFS(0) = Ke.S.SeiSui2(0)
                sBunFS(1) = Ke.S.SeiSui2(1)
            Else
                sBunFS(0) = Bo.S.SeiSui2(0)
                sBunFS(1) = Bo.S.SeiSui2(1)
            End If
            ' In the floating state PU is zero and only PS carries a value, each side taking its
            ' own share of U(0). Example: shares 0.6 and 0.4 with U(0) 111.0 give 66.6 and 44.4
            ' before funMarume.
            SSK(1).Fu.PU = 0.0
            SSK(1).Fu.PS = funMarume(sBunFS(0) * U(0), S1, 0)
            SSK(1).Fu.Z = "浮遊時"
            SSK(2).Fu.PU = 0.0
            SSK(2).Fu.PS = funMarume(sBunFS(1) * U(0), S1, 0)
            SSK(2).Fu.Z = "浮遊時"

            ' The shares are printed with one decimal, but PS was computed from the unformatted
            ' shares. A printed share multiplied by code 10 may therefore differ slightly from
            ' codes 11 and 12.
            PrintLine(Filenum, "15  " & Format(sBunFS(0), "0.0"))
            PrintLine(Filenum, "11  " & Format_DP(8, KetaKSw, SSK(1).Fu.PS))
            PrintLine(Filenum, "16  " & Format(sBunFS(1), "0.0"))
            PrintLine(Filenum, "12  " & Format_DP(8, KetaKSw, SSK(2).Fu.PS))

            '静水圧の計算
            '静穏時以外は単位体積重量(KARO/M3),静穏時の浮力Wr2についてはKoQ(KARO_G/M3)
            If 摩Sw = 1 Then
                '摩擦は静穏時だけ
                U(1) = funMarume((gWL.Kissui + dKouR) * TTJ(5), S1, 0)
            Else
                ' Without 摩Sw = 1, the mat thickness is also taken off the head. Example: Kissui
                ' 10.5, dKouR 1.0, Mat 0.2 and TTJ(5) 10.0 give 113.0 here, against 115.0 when 摩Sw
                ' is 1.
                U(1) = funMarume((gWL.Kissui + dKouR - gAtu.Mat) * TTJ(5), S1, 0)
            End If
            ' Example: Tei 0.6, TTJ(1) 24.0, Ballast1 1.5 and TTJ(6) 20.0, with the rest zero,
            ' give 14.4 + 30.0 = 44.4. The next line turns this into -44.4.
            U(2) = funMarume(gAtu.Tei * TTJ(1) + gAtu.Ballast1 * TTJ(6) + gAtu.Ballast2 * TTJ(9) + gAtu.Mat * TTJ(8), S1, 0)
            ' The negative sign makes GP(3) and GP(4) the U(1) term minus the weight term.
            ' Example: U(1) 100, U(2) -44.4 and both shares 1.0 give 55.6.
            U(2) = -U(2) '嵩上コンクリートは充填コンクリートとする
            ' The order of sBunFS 0-3 matters: codes 30-33 are written from it in this order.
            If (係防Sw = 1) Then
                sBunFS(0) = Ke.S.SeiSui1(0)
                sBunFS(1) = Ke.S.JiJu(0)
                sBunFS(2) = Ke.S.SeiSui1(1)
                sBunFS(3) = Ke.S.JiJu(1)
            Else
                sBunFS(0) = Bo.S.SeiSui1(0)
                sBunFS(1) = Bo.S.JiJu(0)
                sBunFS(2) = Bo.S.SeiSui1(1)
                sBunFS(3) = Bo.S.JiJu(1)
            End If
            ' GP(3) and GP(4) are assigned only in this block. SetFuyuu reads them later for the
            ' floating slots of the base slab, in both the 係防Sw = 1 path and the 一般部 path.
            GP(3) = funMarume(sBunFS(0) * U(1) + sBunFS(1) * U(2), S1, 0)
            GP(4) = funMarume(sBunFS(2) * U(1) + sBunFS(3) * U(2), S1, 0)

            PrintLine(Filenum, "00  " & Format_DP(6, 3, gWL.Kissui))
            PrintLine(Filenum, "20  " & Format_DP(5, 3, dKouR))
            PrintLine(Filenum, "02  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(Filenum, "13  " & Format_DP(8, KetaKSw, U(1)))

            PrintLine(Filenum, "01  " & Format_DP(6, 3, gAtu.Tei))
            ' Codes 03, 06, 60 and 05 print the thicknesses negated, matching the sign given to
            ' U(2). Codes 01 and 50 print Tei and Mat as they are.
            PrintLine(Filenum, "03  " & Format_DP(6, 3, -gAtu.Tei))
            PrintLine(Filenum, "04  " & Format_DP(6, 2, TTJ(1)))
            PrintLine(Filenum, "06  " & Format_DP(6, 3, -gAtu.Ballast1))
            PrintLine(Filenum, "07  " & Format_DP(6, 2, TTJ(6)))
            PrintLine(Filenum, "60  " & Format_DP(6, 3, -gAtu.Ballast2))
            PrintLine(Filenum, "61  " & Format_DP(6, 2, TTJ(9)))
            PrintLine(Filenum, "14  " & Format_DP(8, KetaKSw, U(2)))
            PrintLine(Filenum, "50  " & Format_DP(6, 3, gAtu.Mat))
            PrintLine(Filenum, "05  " & Format_DP(6, 3, -gAtu.Mat))
            PrintLine(Filenum, "40  " & Format_DP(6, 2, TTJ(8)))
            ' Format(30 + i, "0") builds codes 30 to 33 for shares 0 to 3, in the order
            ' SeiSui1(0), JiJu(0), SeiSui1(1), JiJu(1).
            For i = 0 To 3
                PrintLine(Filenum, Format(30 + i, "0") & "  " & Format(sBunFS(i), "0.0"))
            Next
            ' Codes 34 and 35 close the floating listing. Anything Zu浮遊時 writes to the same file
            ' number comes after them.
            PrintLine(Filenum, "34  " & Format_DP(8, KetaKSw, GP(3)))
            PrintLine(Filenum, "35  " & Format_DP(8, KetaKSw, GP(4)))

            ' Only the floating and installation figures depend on OutFlg.
            If OutFlg > 0 Then
                Call Zu浮遊時(Filenum, 設計Sw)
            End If
        End If

        '----------------------------------------------------------------------------
        '     2.ＰＩＬＥ負担分の計算  据付時
        '-----------------------------------------------
        If gkntFnl.Fu = 1 Then
            ' The headings depend on whether the floating block ran. If it did, 設計荷重 is already
            ' open and only the 据付時 level is added. Otherwise the $M0 heading is written here
            ' first. Either way the 設計荷重 heading appears once.
            PrintLine(Filenum, "$M1 据付時")
            PrintLine(Filenum, "$1  L1.pfm")
        Else
            PrintLine(Filenum, "$M0 設計荷重")
            PrintLine(Filenum, "$1  L1.pfm")
            PrintLine(Filenum, "$M1 据付時")
            PrintLine(Filenum, "$0  L1.pfm")
        End If

        '底版-----------------------------------------------------------------
        U(0) = funMarume(1 * TTJ(5), S1, 0)
        ' U(0) now holds 1 × TTJ(5), so the floating value of U(0) survives only in SSK(1).Fu,
        ' SSK(2).Fu and the printed lines. The K shares split this term into GP(5) and GP(6).
        ' Example: TTJ(5) 10.0 with shares 0.5 and 0.5 gives 5.0 each before funMarume.
        If 係防Sw = 1 Then
            sBunFS(0) = Ke.S.K(0)
            sBunFS(1) = Ke.S.K(1)
        Else
            sBunFS(0) = Bo.S.K(0)
            sBunFS(1) = Bo.S.K(1)
        End If
        GP(5) = funMarume(U(0) * sBunFS(0), S1, 0)
        GP(6) = funMarume(U(0) * sBunFS(1), S1, 0)

        ' Codes 00-05 below list TTJ(5), U(0), both shares, GP(5) and GP(6), in that order.
        PrintLine(Filenum, "$0  据付G.pfm")
        ' The item number is (2) when the floating state comes first, and (1) otherwise.
        If gkntFnl.Fu = 1 Then
            PrintLine(Filenum, "11  (2)")
        Else
            PrintLine(Filenum, "11  (1)")
        End If
        PrintLine(Filenum, "00  " & Format_DP(6, 2, TTJ(5)))
        PrintLine(Filenum, "01  " & Format_DP(8, KetaKSw, U(0)))
        PrintLine(Filenum, "02  " & Format(sBunFS(0), "0.0"))
        PrintLine(Filenum, "03  " & Format(sBunFS(1), "0.0"))
        PrintLine(Filenum, "04  " & Format_DP(8, KetaKSw, GP(5)))
        PrintLine(Filenum, "05  " & Format_DP(8, KetaKSw, GP(6)))

        ' Zu据付時 receives the same file number, so its output lands after code 05.
        If OutFlg > 0 Then
            Call Zu据付時(Filenum, 設計Sw)
        End If

        '----------------------------------------------------------------------------
        '     3.ＰＩＬＥ負担分の計算 　完成後
        '-----------------------------------------------
        PrintLine(Filenum, "$M1 完成後")
        ' From here the completed state is listed. The $M2 側壁 group covers the static,
        ' wave-trough, 係防Sw = 2 and seismic side-wall blocks. The base-slab $M2 heading follows
        ' after SSM2007.
        PrintLine(Filenum, "$1  L1.pfm")
        PrintLine(Filenum, "$M2 側壁")
        PrintLine(Filenum, "$0  L0.pfm")

        ' Sr1 and Sr2 are read again before each block because some blocks replace both with
        ' gWL.RWL(1).
        Sr1 = Get_XWL(1, 0)
        Sr2 = Get_XWL(2, 0)

        ' Stxtno2 records whether a section of the completed side-wall listing has been printed
        ' yet. The first section gets "$0  L1.pfm" and later ones get "$1". It carries over from
        ' the static-state block into the wave-trough blocks.
        Stxtno2 = 0
        ' Sp2 stays 0 unless an end-span rule sets it. Each later block resets it to 0 before its
        ' own test.
        Sp2 = 0#
        ' The static-state part fills SSK(1).S and SSK(2).S for all four xdep values, but only
        ' when K2007Sw and 設計Sw are both 1. Otherwise this routine does not write those entries.
        If (K2007Sw = 1) And (設計Sw = 1) Then
            'T5.K2007Swだけで条件設定できるように　H21.6.24
            xdep = 0
            ' xdep 0 comes first. name5 starts equal to xdep and can change only through the
            ' end-span rule below.
            name5 = xdep
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            If SpanFlg(1) = 1 Then
                ' RNum1 must be at least 1. When the first end-chamber span is smaller than the
                ' last, name5 becomes 3 and is passed to KS and SKZ, and Sp2 takes the larger
                ' span. Example: spans 4.5 and 5.0 give name5=3 and Sp2=5.0.
                If (RSz1(0) < RSz1(RNum1 - 1)) Then
                    name5 = 3
                End If
                Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
            End If

            KMMName = "永続状態(静穏時)－" + H1Name(xdep)

            PrintLine(Filenum, "$M3 " & KMMName)
            ' Stxtno2 was set to 0 just above, so this first static heading always takes the $0
            ' form.
            If Stxtno2 = 0 Then
                PrintLine(Filenum, "$0  L1.pfm")
                Stxtno2 = 1
            Else
                PrintLine(Filenum, "$1  L1.pfm")
            End If
            ' The note line repeats the Sp2 just computed, printed with three decimals; for
            ' example, 5.0 prints as 5.000.
            If SpanFlg(1) = 1 Then
                Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
                PrintLine(Filenum, "$0  L1.pfm")
                PrintLine(Filenum, "00    端室のスパンが異なるため大きい方の" & Format(Sp2, "0.000") & "mを採用する")
            End If
            ' Here KS gets Sr2 for both level arguments and 5 as its third argument. The
            ' wave-trough blocks pass Sr1, Sr2 and 2 instead.
            Call KS(Filenum, name5, 5, Sr2, Sr2, 0)
            'H22.10.19 荷重一覧,根入れ長仮定時に底面反力を出力する機能を追加
            Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 1, Sr1, 0#, name5, Sp2)
            '奥行き方向鉄筋本数のための着色準備データ（一般部左側面,右側面）　段数=3
            SSK(1).S(xdep).PU = U(70)
            SSK(1).S(xdep).PS = U(71)
            SSK(1).S(xdep).Z = "静穏時"
            SSK(2).S(xdep).PU = U(72)
            SSK(2).S(xdep).PS = U(73)
            SSK(2).S(xdep).Z = "静穏時"

            ' xdep 3 has no calculation of its own in the static state; it takes the xdep 0
            ' results.
            xdep = 3
            SSK(1).S(xdep).PU = U(70)
            SSK(1).S(xdep).PS = U(71)
            SSK(1).S(xdep).Z = "静穏時"
            SSK(2).S(xdep).PU = U(72)
            SSK(2).S(xdep).PS = U(73)
            SSK(2).S(xdep).Z = "静穏時"

            ' xdep 1 reads both levels again and clears Sp2. The only thing carried over from xdep
            ' 0 is U(70)-U(73), which SKZ overwrites below.
            xdep = 1
            name5 = xdep
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            ' In the internal-water case the heading uses H1Name(1) and no end-span rule applies.
            ' Otherwise the heading uses H1Name(4), and the RSzA end spans can set name5 to 2 and
            ' set Sp2; RNumA must be at least 1.
            If (係防Sw = 1 And 内部水圧Sw = 1) Then    'S58 号機函渠のとき
                KMMName = "永続状態(静穏時)－" + H1Name(xdep)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")
            Else
                ' With SpanFlg(0) = 0, the RSzA end spans are compared without a note: name5 may
                ' become 2 and Sp2 takes the larger span, but no note line is printed.
                If (SpanFlg(0) = 0) Then   '上下端の長さが同じの時に採用する奥行き)
                    If (RSzA(0) < RSzA(RNumA - 1)) Then
                        name5 = 2
                    End If
                    Sp2 = Math.Max(RSzA(0), RSzA(RNumA - 1))
                End If
                KMMName = "永続状態(静穏時)－" + H1Name(4)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")
                ' With SpanFlg(0) = 1, the note is printed and Sp2 is set, but name5 stays 1.
                If SpanFlg(0) = 1 Then
                    Sp2 = Math.Max(RSzA(0), RSzA(RNumA - 1))
                    PrintLine(Filenum, "$0  L1.pfm")
                    PrintLine(Filenum, "00    端室のスパンが異なるため大きい方の" & Format(Sp2, "0.000") & "mを採用する")
                End If
            End If
            ' KS and SKZ receive name5, which can differ from xdep here. SSK below is still
            ' indexed by xdep.
            Call KS(Filenum, name5, 5, Sr2, Sr2, 0)
            'H22.10.19 荷重一覧,根入れ長仮定時に底面反力を出力する機能を追加
            Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 1, Sr1, 0#, name5, Sp2)

            '奥行き方向鉄筋本数のための着色準備データ（一般部左側面,右側面）　段数=3
            SSK(1).S(xdep).PU = U(70)
            SSK(1).S(xdep).PS = U(71)
            SSK(1).S(xdep).Z = "静穏時"
            SSK(2).S(xdep).PU = U(72)
            SSK(2).S(xdep).PS = U(73)
            SSK(2).S(xdep).Z = "静穏時"

            ' For xdep 2, the static-state loads are calculated only when 係防Sw = 1 and 内部水圧Sw = 1,
            ' with gWL.RWL(1) as both levels. Otherwise SSK for xdep 2 takes the U(70)-U(73) left
            ' by the xdep 1 step.
            xdep = 2
            name5 = xdep
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            If (係防Sw = 1 And 内部水圧Sw = 1) Then      'S58 号機函渠のとき
                Sr1 = gWL.RWL(1)
                Sr2 = gWL.RWL(1)
                KMMName = "永続状態(静穏時)－" + H1Name(xdep)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")
                ' Both level arguments of KS are gWL.RWL(1) here. The SKZ call after it passes 0.0
                ' as its last argument instead of Sp2.
                Call KS(Filenum, name5, 5, Sr2, Sr2, 0)
                'H22.10.19 荷重一覧,根入れ長仮定時に底面反力を出力する機能を追加
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 1, Sr1, 0.0, name5, 0.0)

                '奥行き方向鉄筋本数のための着色準備データ（一般部左側面,右側面）　段数=3
                SSK(1).S(xdep).PU = U(70)
                SSK(1).S(xdep).PS = U(71)
                SSK(1).S(xdep).Z = "静穏時"
                SSK(2).S(xdep).PU = U(72)
                SSK(2).S(xdep).PS = U(73)
                SSK(2).S(xdep).Z = "静穏時"
            Else
                '奥行き方向鉄筋本数のための着色準備データ（一般部左側面,右側面）　段数=3
                SSK(1).S(xdep).PU = U(70)
                SSK(1).S(xdep).PS = U(71)
                SSK(1).S(xdep).Z = "静穏時"
                SSK(2).S(xdep).PU = U(72)
                SSK(2).S(xdep).PS = U(73)
                SSK(2).S(xdep).Z = "静穏時"
            End If
        End If

        ' The wave-trough blocks follow, one per xdep, in the order 0, 3, 1, 2. Each block clears
        ' Sp2 and reads both levels again before its own test.
        xdep = 0
        name5 = xdep
        Sr1 = Get_XWL(1, 0)
        Sr2 = Get_XWL(2, 0)
        Sp2 = 0
        ' Any non-zero HTaniKntFlg(0) enables this block. name5 can change only under 函Sw = 0 with
        ' SpanFlg(1) = 1.
        If (HTaniKntFlg(xdep) <> 0) Then
            '静穏時でないので永久荷重作用時とする <トライアングルガーダー> H24.4.6 改訂
            If (函Sw = 0 And SpanFlg(1) = 1) Then
                If (RSz1(0) < RSz1(RNum1 - 1)) Then
                    name5 = 3
                End If
                Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
            End If

            '水平切換位置(<>0の時は2分割計算)(谷検討が２分割)
            KMMName = "波浪に関する変動状態(" + Mj波の谷M + ")－" + Get_HekiName(xdep)

            PrintLine(Filenum, "$M3 " & KMMName)
            ' Stxtno2 may already be 1 from the static part; in that case this heading takes the
            ' $1 form.
            If Stxtno2 = 0 Then
                PrintLine(Filenum, "$0  L1.pfm")
                Stxtno2 = 1
            Else
                PrintLine(Filenum, "$1  L1.pfm")
            End If
            '(青紙データ設定）
            '静穏時でないので永久荷重作用時とする <トライアングルガーダー> H24.4.6 改訂
            If (函Sw = 0 And SpanFlg(1) = 1) Then
                Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
                PrintLine(Filenum, "$0  L1.pfm")
                PrintLine(Filenum, "00    端室のスパンが異なるため大きい方の" & Format(Sp2, "0.000") & "mを採用する")
            End If
            'H20.6.18改正　曲線側壁対応　始り＝終り∽PKとするタイプの曲線側壁への戻し
            Call KS(Filenum, name5, 2, Sr1, Sr2, 0)

            ' A single SKZ call is made when both CHakou values are below 0.0001 and the two water
            ' levels agree within 0.0001; it fills U(70)-U(73) in one go. Otherwise one call per
            ' side, each with its own level and CHakou, fills U(70)/U(71) and then U(72)/U(73).
            ' The mode argument is 1 for the single call, or 3 and 4 for the split calls. xdep 1
            ' and 2 use 2, or 5 and 6.
            If (CHakou(0, xdep) < 0.0001 And CHakou(1, xdep) < 0.0001 And Math.Abs(Sr1 - Sr2) < 0.0001) Then
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 1, Sr1, 0, xdep, Sp2)
            Else
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, HensuC.S2(0).Btm, HensuC.ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 3, Sr1, CHakou(0, xdep), xdep, Sp2)
                Call SKZ(Filenum, HensuC.d(1).Top, HensuC.d(1).Btm, HensuC.S(1).Btm, HensuC.S2(1).Btm, HensuC.ΔS(1).Btm, U(72), U(73), 0, 0, U(9), 4, Sr2, CHakou(1, xdep), xdep, Sp2)
            End If

            ' GP(10)-GP(21) hold the trough results, four per xdep: 10-13 for xdep 0, 14-17 for 1
            ' and 18-21 for 2. The xdep 3 results are kept only in SSK.
            GP(10) = U(70)
            ' GP(10)-GP(13) are written only when this block runs. If HTaniKntFlg(0) is 0 they
            ' keep their earlier values.
            GP(11) = U(71)
            SSK(1).U(xdep).PU = U(70)
            SSK(1).U(xdep).PS = U(71)
            ' When 谷検討Flg is 3 the stored label is the trough name; otherwise it is "完成後内から".
            If (谷検討Flg(xdep) <> 3) Then
                SSK(1).U(xdep).Z = "完成後内から"
            Else
                SSK(1).U(xdep).Z = Mj波の谷M
            End If
            GP(12) = U(72)
            GP(13) = U(73)
            SSK(2).U(xdep).PU = U(72)
            SSK(2).U(xdep).PS = U(73)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(2).U(xdep).Z = "完成後内から"
            Else
                SSK(2).U(xdep).Z = Mj波の谷M
            End If
        End If

        ' xdep 3 runs only under 函Sw = 1. Its SKZ calls pass 0 as the span argument, and Sp2 is
        ' also 0 here.
        xdep = 3
        name5 = xdep
        Sr1 = Get_XWL(1, 0)
        Sr2 = Get_XWL(2, 0)
        Sp2 = 0
        ' xdep 3 needs HTaniKntFlg to be exactly 1, where xdep 0 accepts any non-zero value.
        If (函Sw = 1 And HTaniKntFlg(xdep) = 1) Then

            '水平切換位置(<>0の時は2分割計算)(谷検討が２分割)
            KMMName = "波浪に関する変動状態(" + Mj波の谷M + ")－" + Get_HekiName(xdep)

            PrintLine(Filenum, "$M3 " & KMMName)
            If Stxtno2 = 0 Then
                PrintLine(Filenum, "$0  L1.pfm")
                Stxtno2 = 1
            Else
                PrintLine(Filenum, "$1  L1.pfm")
            End If

            '(青紙データ設定）
            'H20.6.18改正　曲線側壁対応　始り＝終り∽PKとするタイプの曲線側壁への戻し
            Call KS(Filenum, xdep, 2, Sr1, Sr2, 0)

            If (CHakou(0, xdep) < 0.0001 And CHakou(1, xdep) < 0.0001 And Math.Abs(Sr1 - Sr2) < 0.0001) Then
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 1, Sr1, 0, xdep, 0)
            Else
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, HensuC.S2(0).Btm, HensuC.ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 3, Sr1, CHakou(0, xdep), xdep, 0)
                Call SKZ(Filenum, HensuC.d(1).Top, HensuC.d(1).Btm, HensuC.S(1).Btm, HensuC.S2(1).Btm, HensuC.ΔS(1).Btm, U(72), U(73), 0, 0, U(9), 4, Sr2, CHakou(1, xdep), xdep, 0)
            End If

            SSK(1).U(xdep).PU = U(70)
            SSK(1).U(xdep).PS = U(71)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(1).U(xdep).Z = "完成後内から"
            Else
                SSK(1).U(xdep).Z = Mj波の谷M
            End If
            SSK(2).U(xdep).PU = U(72)
            SSK(2).U(xdep).PS = U(73)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(2).U(xdep).Z = "完成後内から"
            Else
                SSK(2).U(xdep).Z = Mj波の谷M
            End If

        End If

        xdep = 1
        name5 = xdep
        Sr1 = Get_XWL(1, 0)
        Sr2 = Get_XWL(2, 0)
        Sp2 = 0
        ' xdep 1 and 2 are controlled by HTaniPrnFlg, not HTaniKntFlg.
        If (HTaniPrnFlg(xdep) = 1) Then
            KMMName = "波浪に関する変動状態(" + Mj波の谷M + ")－" + Get_HekiName(xdep)

            PrintLine(Filenum, "$M3 " & KMMName)
            If Stxtno2 = 0 Then
                PrintLine(Filenum, "$0  L1.pfm")
                Stxtno2 = 1
            Else
                PrintLine(Filenum, "$1  L1.pfm")
            End If

            '(青紙データ設定）
            'H20.6.18改正　曲線側壁対応　始り＝終り∽PKとするタイプの曲線側壁への戻し
            Call KS(Filenum, name5, 2, Sr1, Sr2, 0)

            If (CHakou(0, xdep) < 0.0001 And CHakou(1, xdep) < 0.0001 And Math.Abs(Sr1 - Sr2) < 0.0001) Then
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 2, Sr1, 0, xdep, 0)
            Else
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, HensuC.S2(0).Btm, HensuC.ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 5, Sr1, CHakou(0, xdep), xdep, 0)
                Call SKZ(Filenum, HensuC.d(1).Top, HensuC.d(1).Btm, HensuC.S(1).Btm, HensuC.S2(1).Btm, HensuC.ΔS(1).Btm, U(72), U(73), 0, 0, U(9), 6, Sr2, CHakou(1, xdep), xdep, 0)
            End If

            GP(14) = U(70)
            GP(15) = U(71)
            SSK(1).U(xdep).PU = U(70)
            SSK(1).U(xdep).PS = U(71)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(1).U(xdep).Z = "完成後内から"
            Else
                SSK(1).U(xdep).Z = Mj波の谷M
            End If
            GP(16) = U(72)
            GP(17) = U(73)
            SSK(2).U(xdep).PU = U(72)
            SSK(2).U(xdep).PS = U(73)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(2).U(xdep).Z = "完成後内から"
            Else
                SSK(2).U(xdep).Z = Mj波の谷M
            End If

        End If

        xdep = 2
        name5 = xdep
        Sr1 = Get_XWL(1, 0)
        Sr2 = Get_XWL(2, 0)
        Sp2 = 0
        If (HTaniPrnFlg(xdep) = 1) Then
            KMMName = "波浪に関する変動状態(" + Mj波の谷M + ")－" + Get_HekiName(xdep)

            PrintLine(Filenum, "$M3 " & KMMName)
            If Stxtno2 = 0 Then
                PrintLine(Filenum, "$0  L1.pfm")
                Stxtno2 = 1
            Else
                PrintLine(Filenum, "$1  L1.pfm")
            End If
            ' Only in the internal-water case are both levels replaced by gWL.RWL(1) before KS.
            ' The split test below then always finds Sr1 equal to Sr2, so only the CHakou values
            ' decide between one SKZ call and two.
            If (係防Sw = 1 And 内部水圧Sw = 1) Then      'S58 号機函渠のとき
                Sr1 = gWL.RWL(1)
                Sr2 = gWL.RWL(1)
            End If
            Call KS(Filenum, xdep, 2, Sr1, Sr2, 0)

            If (CHakou(0, xdep) < 0.0001 And CHakou(1, xdep) < 0.0001 And Math.Abs(Sr1 - Sr2) < 0.0001) Then
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, 0, 0, U(70), U(71), U(72), U(73), U(9), 2, Sr1, 0.0, xdep, 0.0)
            Else
                Call SKZ(Filenum, HensuC.d(0).Top, HensuC.d(0).Btm, HensuC.S(0).Btm, HensuC.S2(0).Btm, HensuC.ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 5, Sr1, CHakou(0, xdep), xdep, 0.0)
                Call SKZ(Filenum, HensuC.d(1).Top, HensuC.d(1).Btm, HensuC.S(1).Btm, HensuC.S2(1).Btm, HensuC.ΔS(1).Btm, U(72), U(73), 0, 0, U(9), 6, Sr2, CHakou(1, xdep), xdep, 0.0)
            End If

            GP(18) = U(70)
            GP(19) = U(71)
            SSK(1).U(xdep).PU = U(70)
            SSK(1).U(xdep).PS = U(71)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(1).U(xdep).Z = "完成後内から"
            Else
                SSK(1).U(xdep).Z = Mj波の谷M
            End If
            GP(20) = U(72)
            GP(21) = U(73)
            SSK(2).U(xdep).PU = U(72)
            SSK(2).U(xdep).PS = U(73)
            If (谷検討Flg(xdep) <> 3) Then
                SSK(2).U(xdep).Z = "完成後内から"
            Else
                SSK(2).U(xdep).Z = Mj波の谷M
            End If

        End If

        ' tKE gets 17 entries, 0 to 16. The largest index the column loops write is 13 (Stxtno 6),
        ' and the seismic clearing loop further down runs to 16.
        ReDim tKE(16)
        '----------常時	HWLの検討  山が高い方
        If (係防Sw = 2) Then
            ' Labels 0-2 serve the safety cases and 4-6 the serviceability cases. Entries 3 and 7
            ' are never printed because the loops skip them.
            ReDim ZoAH(7)
            ' The label list repeats H.W.L, L.W.L and the gWL.XWLName level for both halves.
            ' Column s and column s + 4 therefore share a label text and differ only in the 安全性 or
            ' 使用性 heading.
            ZoAH(0) = "H.W.L時"
            ZoAH(1) = "L.W.L時"
            ZoAH(2) = gWL.XWLName + "時"
            ZoAH(3) = "予備"
            ZoAH(4) = "H.W.L時"
            ZoAH(5) = "L.W.L時"
            ZoAH(6) = gWL.XWLName + "時"
            ZoAH(7) = "予備"
            xdep = 1
            ' xdep 1 uses tide column iHWZ 0 of 検討潮位Sw and HCheck.
            iHWZ = 0
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)

            ' tKE is cleared before each xdep, so a tide that is not checked passes a zero pair to
            ' Set_HGP.
            For k = 0 To 15
                tKE(k) = 0.0
            Next
            ' Stxtno2 is reset so that the group heading is written once, just before the first
            ' column whose HCheck is positive. If no column qualifies, no heading is written for
            ' this xdep.
            Stxtno2 = 0
            For Stxtno = 0 To 7
                ' Stxtno 3 and 7 are skipped. Stxtno 0-2 print as safety (断面破壊) and 4-6 as
                ' serviceability (使用性).
                If (Stxtno <> 3 And Stxtno <> 7) Then      '空き
                    ' A column is printed only when 検討潮位Sw(Stxtno, iHWZ) is 1 and HCheck(Stxtno,
                    ' 2, iHWZ) is positive.
                    If (検討潮位Sw(Stxtno, iHWZ) = 1) Then
                        If (HCheck(Stxtno, 2, iHWZ) > 0) Then
                            If (Stxtno2 = 0) Then
                                ' K2007Sw = 0 uses the heading text 外からの波圧; any other value uses
                                ' the Mj波の山M form.
                                If (K2007Sw = 0) Then
                                    KMMName = "外からの波圧－" + Get_HekiName(xdep)
                                Else
                                    KMMName = "波浪に関する変動状態(" + Mj波の山M + ")－" + Get_HekiName(xdep)
                                End If
                                PrintLine(Filenum, "$M3 " & KMMName)
                                Stxtno2 = 1
                            End If
                            ' Each printed column gets an "$1  L0.pfm" line, a $N4 heading, and
                            ' then an L2 block whose code 01 repeats the heading text.
                            PrintLine(Filenum, "$1  L0.pfm")
                            If Stxtno <= 3 Then
                                PrintLine(Filenum, "$N4 安全性(断面破壊)  " & ZoAH(Stxtno))

                                PrintLine(Filenum, "$0  L2.pfm")
                                PrintLine(Filenum, "01    安全性(断面破壊)  " & ZoAH(Stxtno))
                            Else
                                PrintLine(Filenum, "$N4 使用性  " & ZoAH(Stxtno))

                                PrintLine(Filenum, "$0  L2.pfm")
                                PrintLine(Filenum, "01    使用性  " & ZoAH(Stxtno))
                            End If

                            ' HKC and HKZ run in this order for the column. HKZ receives U(1),
                            ' U(2), U(70) and U(71), and the U(70)/U(71) pair is copied into tKE
                            ' after the HCheck test.
                            Call HKC(Filenum, Stxtno, 2, iHWZ)
                            Call HKZ(Filenum, U(1), U(2), U(70), U(71), Stxtno, iHWZ)
                        End If
                        '基礎捨石反力修正用
                        tKE(2 * Stxtno) = U(70)
                        ' Column s stores into tKE(2s) and tKE(2s + 1). Example: Stxtno 5 fills
                        ' tKE(10) and tKE(11), which the serviceability Set_HGP call reads as its
                        ' second pair. In this loop the pair is stored whenever the tide is
                        ' checked, whether or not HCheck was positive.
                        tKE(2 * Stxtno + 1) = U(71)
                    End If
                End If
            Next

            ' Set_HGP turns the three safety pairs into GP(22), GP(23), GP(40), GP(41) with labels
            ' ZoS(1) and ZoS(2). The next call does the same for serviceability into GP(24),
            ' GP(25), GP(42), GP(43), ZoS(3) and ZoS(4). Each xdep block overwrites these GP
            ' entries, so only SSK keeps the values per xdep.
            Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), tKE(0), tKE(1), tKE(2), tKE(3), tKE(4), tKE(5), ZoAH(0), ZoAH(1), ZoAH(2), 荷重比較SSw)
            ' SSK(1) takes the safety result and SSK(2) the serviceability result. Each gets an H1
            ' pair with label ZoS(1) or ZoS(3) and an H2 pair with label ZoS(2) or ZoS(4).
            SSK(1).H1(xdep).PU = GP(22)
            SSK(1).H1(xdep).PS = GP(23)
            SSK(1).H1(xdep).Z = ZoS(1)
            SSK(1).H2(xdep).PU = GP(40)
            SSK(1).H2(xdep).PS = GP(41)
            SSK(1).H2(xdep).Z = ZoS(2)
            Call Set_HGP(GP(24), GP(25), GP(42), GP(43), ZoS(3), ZoS(4), tKE(8), tKE(9), tKE(10), tKE(11), tKE(12), tKE(13), ZoAH(4), ZoAH(5), ZoAH(6), 荷重比較SSw)
            SSK(2).H1(xdep).PU = GP(24)
            SSK(2).H1(xdep).PS = GP(25)
            SSK(2).H1(xdep).Z = ZoS(3)
            SSK(2).H2(xdep).PU = GP(42)
            SSK(2).H2(xdep).PS = GP(43)
            SSK(2).H2(xdep).Z = ZoS(4)

            ' xdep 2 uses tide column iHWZ = 2, where xdep 1 used 0.
            xdep = 2
            iHWZ = 2

            For k = 0 To 15
                tKE(k) = 0.0
            Next k
            Stxtno2 = 0
            For Stxtno = 0 To 7
                ' Not (Stxtno = 3 Or Stxtno = 7) is the same test as in the xdep 1 loop, written
                ' another way.
                If Not (Stxtno = 3 Or Stxtno = 7) Then      '空き
                    If (検討潮位Sw(Stxtno, iHWZ) = 1) Then
                        If (HCheck(Stxtno, 2, iHWZ) > 0) Then
                            If (Stxtno2 = 0) Then
                                If (K2007Sw = 0) Then
                                    KMMName = "外からの波圧－" + Get_HekiName(xdep)
                                Else
                                    KMMName = "波浪に関する変動状態(" + Mj波の山M + ")－" + Get_HekiName(xdep)
                                End If
                                PrintLine(Filenum, "$M3 " & KMMName)
                                Stxtno2 = 1
                            End If
                            PrintLine(Filenum, "$1  L0.pfm")
                            If Stxtno <= 3 Then
                                PrintLine(Filenum, "$N4 安全性(断面破壊)  " & ZoAH(Stxtno))

                                PrintLine(Filenum, "$0  L2.pfm")
                                PrintLine(Filenum, "01    安全性(断面破壊)  " & ZoAH(Stxtno))
                            Else
                                PrintLine(Filenum, "$N4 使用性  " & ZoAH(Stxtno))

                                PrintLine(Filenum, "$0  L2.pfm")
                                PrintLine(Filenum, "01    使用性  " & ZoAH(Stxtno))
                            End If

                            Call HKC(Filenum, Stxtno, 2, iHWZ)
                            Call HKZ(Filenum, U(1), U(2), U(70), U(71), Stxtno, iHWZ)
                            '基礎捨石反力修正用
                            tKE(2 * Stxtno) = U(70)
                            ' In this loop the pair goes into tKE only when HCheck was positive,
                            ' so a column that is checked but not positive keeps the zeros set
                            ' above.
                            tKE(2 * Stxtno + 1) = U(71)
                        End If
                    End If
                End If
            Next
            Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), tKE(0), tKE(1), tKE(2), tKE(3), tKE(4), tKE(5), ZoAH(0), ZoAH(1), ZoAH(2), 荷重比較SSw)
            SSK(1).H1(xdep).PU = GP(22)
            SSK(1).H1(xdep).PS = GP(23)
            SSK(1).H1(xdep).Z = ZoS(1)
            SSK(1).H2(xdep).PU = GP(40)
            SSK(1).H2(xdep).PS = GP(41)
            SSK(1).H2(xdep).Z = ZoS(2)

            Call Set_HGP(GP(24), GP(25), GP(42), GP(43), ZoS(3), ZoS(4), tKE(8), tKE(9), tKE(10), tKE(11), tKE(12), tKE(13), ZoAH(4), ZoAH(5), ZoAH(6), 荷重比較SSw)

            SSK(2).H1(xdep).PU = GP(24)
            SSK(2).H1(xdep).PS = GP(25)
            SSK(2).H1(xdep).Z = ZoS(3)
            SSK(2).H2(xdep).PU = GP(42)
            SSK(2).H2(xdep).PS = GP(43)
            SSK(2).H2(xdep).Z = ZoS(4)

            '----------地震時	HWLの検討
            If (函Sw = 1) Then
                ' Inside the 係防Sw = 2 part, xdep 0 is handled only under 函Sw = 1, with tide column
                ' iHWZ 1. Its heading uses H1Name(0) and H3Name(0) instead of Get_HekiName.
                xdep = 0
                iHWZ = 1
                ' This clearing loop covers all 17 entries, one more than the xdep 1 and xdep 2
                ' loops clear.
                For k = 0 To 16
                    tKE(k) = 0.0
                Next k
                Stxtno2 = 0
                For Stxtno = 0 To 7
                    If (Stxtno <> 3 And Stxtno <> 7) Then      '空き
                        If (検討潮位Sw(Stxtno, iHWZ) = 1) Then
                            If (HCheck(Stxtno, 2, iHWZ) > 0) Then
                                If (Stxtno2 = 0) Then
                                    If (K2007Sw = 0) Then
                                        KMMName = "外からの波圧－" + H1Name(xdep) + H3Name(0)
                                    Else
                                        KMMName = "波浪に関する変動状態(" + Mj波の山M + ")－" + H1Name(xdep) + H3Name(0)
                                    End If
                                    PrintLine(Filenum, "$M3 " & KMMName)
                                    Stxtno2 = 1
                                End If
                                PrintLine(Filenum, "$1  L0.pfm")
                                If Stxtno <= 3 Then
                                    PrintLine(Filenum, "$N4 安全性(断面破壊)  " & ZoAH(Stxtno))

                                    PrintLine(Filenum, "$0  L2.pfm")
                                    PrintLine(Filenum, "01    安全性(断面破壊)  " & ZoAH(Stxtno))
                                Else
                                    PrintLine(Filenum, "$N4 使用性  " & ZoAH(Stxtno))

                                    PrintLine(Filenum, "$0  L2.pfm")
                                    PrintLine(Filenum, "01    使用性  " & ZoAH(Stxtno))
                                End If

                                Call HKC(Filenum, Stxtno, 2, iHWZ)
                                Call HKZ(Filenum, U(1), U(2), U(70), U(71), Stxtno, iHWZ)
                            End If
                            '基礎捨石反力修正用
                            tKE(2 * Stxtno) = U(70)
                            ' As in the xdep 1 loop, the pair is stored whenever the tide is
                            ' checked, even when HCheck was not positive.
                            tKE(2 * Stxtno + 1) = U(71)
                        End If
                    End If
                Next
                Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), tKE(0), tKE(1), tKE(2), tKE(3), tKE(4), tKE(5), ZoAH(0), ZoAH(1), ZoAH(2), 荷重比較SSw)
                SSK(1).H1(xdep).PU = GP(22)
                SSK(1).H1(xdep).PS = GP(23)
                SSK(1).H1(xdep).Z = ZoS(1)
                SSK(1).H2(xdep).PU = GP(40)
                SSK(1).H2(xdep).PS = GP(41)
                SSK(1).H2(xdep).Z = ZoS(2)
                Call Set_HGP(GP(24), GP(25), GP(42), GP(43), ZoS(3), ZoS(4), tKE(8), tKE(9), tKE(10), tKE(11), tKE(12), tKE(13), ZoAH(4), ZoAH(5), ZoAH(6), 荷重比較SSw)
                SSK(2).H1(xdep).PU = GP(24)
                SSK(2).H1(xdep).PS = GP(25)
                SSK(2).H1(xdep).Z = ZoS(3)
                SSK(2).H2(xdep).PU = GP(42)
                SSK(2).H2(xdep).PS = GP(43)
                SSK(2).H2(xdep).Z = ZoS(4)

            End If

        End If

        '=====================================================================================
        '           4.耐震検討時の荷重
        '=====================================================================================
        If (gDoS > 0.000001) Then
            ' The seismic side-wall blocks run only when gDoS is above 0.000001. Each one fills
            ' only SSK(3).U(xdep) and writes no GP entry.
            xdep = 0
            name5 = xdep
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            ' gDoSw(xdep) = 1 enables each xdep. Only the xdep 0 block applies the end-span rule,
            ' under 函Sw = 0 with SpanFlg(1) = 1, and it hands the resulting Sp2 to SKZ_Pdw.
            If (gDoSw(xdep) = 1) Then
                If (函Sw = 0 And SpanFlg(1) = 1) Then
                    If (RSz1(0) < RSz1(RNum1 - 1)) Then
                        name5 = 3
                    End If
                    Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
                End If

                KMMName = "レベル1,2地震動－" + Get_HekiName(xdep)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")
                If (函Sw = 0 And SpanFlg(1) = 1) Then
                    Sp2 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
                    PrintLine(Filenum, "$0  L1.pfm")
                    PrintLine(Filenum, "00    端室のスパンが異なるため大きい方の" & Format(Sp2, "0.000") & "mを採用する")
                End If
                ' KSD_Kai and SKZ_Pdw are called in this order, with the first level Sr1 and
                ' CHakou(0, xdep). SSK(3) then reads U(70) and U(71).
                Call KSD_Kai(Filenum, xdep, Sr1, 1)
                Call SKZ_Pdw(Filenum, xdep, U(70), U(71), U(9), Sr1, CHakou(0, xdep), Sp2)
                ' Only U(70) and U(71) from SKZ_Pdw go into SSK(3), so each seismic entry holds
                ' one PU/PS pair.
                SSK(3).U(xdep).PU = U(70)
                SSK(3).U(xdep).PS = U(71)
                SSK(3).U(xdep).Z = "地震動"
            End If
            ' The seismic blocks pass xdep itself to KSD_Kai and SKZ_Pdw, so name5 is not
            ' reassigned for xdep 1-3.
            xdep = 1
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            If (gDoSw(xdep) = 1) Then
                KMMName = "レベル1,2地震動－" + H1Name(xdep)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")

                Call KSD_Kai(Filenum, xdep, Sr1, 1)
                Call SKZ_Pdw(Filenum, xdep, U(70), U(71), U(9), Sr1, CHakou(0, xdep), 0.0)
                SSK(3).U(xdep).PU = U(70)
                SSK(3).U(xdep).PS = U(71)
                ' xdep 1 and 2 store the label 地震時動水圧, while xdep 0 and 3 store 地震動.
                SSK(3).U(xdep).Z = "地震時動水圧"
            End If

            xdep = 2
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            If (gDoSw(xdep) = 1) Then
                KMMName = "レベル1,2地震動－" + H1Name(xdep)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")

                ' As in the static state, both levels become gWL.RWL(1) for the internal-water
                ' case.
                If (係防Sw = 1 And 内部水圧Sw = 1) Then      'S58 号機函渠のとき
                    Sr1 = gWL.RWL(1)
                    Sr2 = gWL.RWL(1)
                End If
                Call KSD_Kai(Filenum, xdep, Sr1, 1)
                Call SKZ_Pdw(Filenum, xdep, U(70), U(71), U(9), Sr1, CHakou(0, xdep), 0.0)
                SSK(3).U(xdep).PU = U(70)
                SSK(3).U(xdep).PS = U(71)
                SSK(3).U(xdep).Z = "地震時動水圧"
            End If

            xdep = 3
            Sr1 = Get_XWL(1, 0)
            Sr2 = Get_XWL(2, 0)
            Sp2 = 0
            ' xdep 3 also requires 函Sw = 1. Its heading appends H3Name(1) to H1Name(3).
            If (函Sw = 1 And gDoSw(xdep) = 1) Then
                KMMName = "レベル1,2地震動－" + H1Name(xdep) + H3Name(1)

                PrintLine(Filenum, "$M3 " & KMMName)
                PrintLine(Filenum, "$1  L1.pfm")

                Call KSD_Kai(Filenum, xdep, Sr1, 1)
                Call SKZ_Pdw(Filenum, xdep, U(70), U(71), U(9), Sr1, CHakou(0, xdep), 0.0)
                SSK(3).U(xdep).PU = U(70)
                SSK(3).U(xdep).PS = U(71)
                SSK(3).U(xdep).Z = "地震動"
            End If
        End If

        ' SSM2007 runs after every side-wall block, so it is called with all the SSK entries those
        ' blocks wrote. Anything it writes to the file comes before the base-slab heading.
        Call SSM2007(Filenum, 函Sw)

        ' tMM, tII, sSi1 and sSi2 hold the two components P(0) and P(1). KST and sKSTS have 20
        ' entries; label indices here go up to 16.
        ReDim tMM(1), tII(1), sSi1(1), sSi2(1)
        ' KST and sKSTS get 20 entries here, more than the 17 labels (0-16) that any block below
        ' writes.
        ReDim KST(19), sKSTS(19)

        ' All 37 case and combination slots of both sections are reset before the base-slab part.
        ' Slots 1-16 receive cases and 21-36 combinations. gBTKI and gBTKISEI are cloned from
        ' gBKI0, gPTKI and gPTKISEI from gTKI0.
        For Count = 0 To 36
            ' The reset also covers slot 0 and slots 17-20. No block in this routine stores into
            ' those slots.
            gPTKI(Count).ini()
            gPTKI(Count).Clone(gTKI0)
        Next

        For Count = 0 To 36
            gBTKI(Count).ini()
            gBTKI(Count).Clone(gBKI0)
        Next

        For Count = 0 To 3
            For m = 0 To 2
                gPTKISEI(Count, m).ini()
                gPTKISEI(Count, m).Clone(gTKI0)
            Next
        Next

        For Count = 0 To 3
            For m = 0 To 2
                gBTKISEI(Count, m).ini()
                gBTKISEI(Count, m).Clone(gBKI0)
            Next
        Next

        ' The base-slab heading adds フーチング when either Futype(0, 0) or Futype(0, 1) is 1. 函Sw = 1
        ' adds the 法線直角方向断面 suffix.
        If 函Sw = 0 Then
            If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then
                PrintLine(Filenum, "$M2 底版・フーチング")
            Else
                PrintLine(Filenum, "$M2 底版")
            End If
        ElseIf gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then
            PrintLine(Filenum, "$M2 底版・フーチング－法線直角方向断面")
        Else
            PrintLine(Filenum, "$M2 底版－法線直角方向断面")
        End If

        ' 係防Sw = 1 builds the base slab through KTeiK or KTeiK_EX. Any other value takes the 一般部
        ' path.
        If 係防Sw = 1 Then
            i断面番号 = 0
            ' The combine loops run k from 0 to maxKei + 1, so each Z array must hold maxKei + 2
            ' points.
            maxKei = Get_NMax(i断面番号)
            ' tKMM, tKIM and gTKIHan are prepared for section 0 before KTeiK or KTeiK_EX runs.
            tKMM.SetIti(gTKI0, gBKI0, i断面番号) '完成後外から
            tKIM.SetIti(gTKI0, gBKI0, i断面番号) '完成後内から
            gTKIHan.SetIti(gTKI0, gBKI0, i断面番号) '完成後外からー内から
            ' gTKIGou and gTKISet are 4 × 3 grids, all prepared before they are filled. Several
            ' gTKISet entries are read as sources below.
            For m = 0 To 3
                For k = 0 To 2
                    gTKIGou(m, k).SetIti(gTKI0, gBKI0, i断面番号)
                    gTKISet(m, k).SetIti(gTKI0, gBKI0, i断面番号)
                Next k
            Next m

            ' gPFTKI1 is prepared with 19 rows and 4 columns. The KeiExtendSw = 1 path uses rows
            ' 0-12.
            For m = 0 To 18
                For k = 0 To 3
                    gPFTKI1(m, k).SetIti(gTKI0, gBKI0, i断面番号)
                Next k
            Next m
            '底版の永続
            If KeiExtendSw = 0 Then '一断面設計
                ' KTeiK builds the single-section case. The gTKISet entries read below are taken
                ' only after it returns.
                Call KTeiK(i断面番号)

                ' Slots 8 and 16 take the floating state only under K2007Sw = 1 with 設計Sw = 1. The
                ' other branch copies gTKISet into slots 21/23 and 25/27 directly.
                If K2007Sw = 1 And 設計Sw = 1 Then  'S58 号機函渠のとき
                    ' SetFuyuu puts GP(3) into slot 8 and GP(4) into slot 16. The combine loop
                    ' below reads these slots at m = 2 and m = 4.
                    Call SetFuyuu(GP(3), gPTKI(8), i断面番号)
                    Call SetFuyuu(GP(4), gPTKI(16), i断面番号)

                    '永続静穏時用
                    For m = 0 To 1
                        ' The accumulators must start empty, because Set_TGP adds to whatever they
                        ' hold.
                        tMM(m) = 0 : tII(m) = 0 : sSi1(m) = 0 : sSi2(m) = 0
                    Next
                    tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                    ' Example: a gNameL1 of "常時" gives ZoA(1) = "常:常時", which splits into KST "常"
                    ' and sKSTS "常時". Any other name gives the prefix "永".
                    If (gNameL1 = "常時") Then KM = "常" Else KM = "永"
                    ' Labels 1 and 3 are identical, and so are 2 and 4, because both groups
                    ' combine the same kinds of state for the two gTKISet columns.
                    ZoA(1) = KM & ":" & gNameL1
                    ZoA(2) = "浮:浮遊時"

                    ZoA(3) = KM & ":" & gNameL1
                    ZoA(4) = "浮:浮遊時"

                    For m = 1 To 4
                        ' Each label has the form "short:long". The part before the first colon
                        ' goes to KST and the rest to sKSTS. With no colon, or with 荷重比較TSw = 2,
                        ' both are blank.
                        If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                            KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                            sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                        Else
                            KST(m) = "" : sKSTS(m) = ""
                        End If
                    Next m
                    ' This is the per-m factor given as the last Set_TGP argument: m=1 uses
                    ' SuEizoku, m=2 SuHendou, and m=3 and 4 both use Si. Index 0 is not read.
                    ' Every other Set_TGP call in this routine passes 1.0.
                    Dim t底版Cal(4) As Double
                    t底版Cal(1) = GmI.SuEizoku : t底版Cal(2) = GmI.SuHendou
                    t底版Cal(3) = GmI.Si : t底版Cal(4) = GmI.Si

                    ' Set_TGP accumulates over m into tMM, tII, sSi1, sSi2 and their names. The
                    ' result is stored and the accumulators cleared only at m=2 and m=4. So m 1-2
                    ' combine into slots 21/23 and m 3-4 into slots 25/27. Moving the store or the
                    ' reset changes which states are combined.
                    For k = 0 To maxKei + 1
                        For m = 1 To 4
                            ' m 1 and 3 read gTKISet columns 1 and 2 of row 0, and m 2 and 4 read
                            ' the floating slots 8 and 16. Each read is followed at once by the
                            ' two Set_TGP calls for point k.
                            If m = 1 Then
                                Call TKITool(tKMM, gTKISet(0, 1), 1, i断面番号) '89/5/22現在浮上検討
                                Call TKITool(tKIM, gTKISet(0, 1), 2, i断面番号) '89/5/22現在浮上検討
                            ElseIf m = 2 Then
                                Call TKITool(tKMM, gPTKI(8), 1, i断面番号) '永続状態上側
                                Call TKITool(tKIM, gPTKI(8), 2, i断面番号) '永続状態上側
                            ElseIf m = 3 Then
                                Call TKITool(tKMM, gTKISet(0, 2), 1, i断面番号) '89/5/22現在浮上検討
                                Call TKITool(tKIM, gTKISet(0, 2), 2, i断面番号) '89/5/22現在浮上検討
                            ElseIf m = 4 Then
                                Call TKITool(tKMM, gPTKI(16), 1, i断面番号) '永続状態上側
                                Call TKITool(tKIM, gPTKI(16), 2, i断面番号) '永続状態上側
                            End If
                            ' The argument before the factor is 0 for the tKMM side and 1 for the
                            ' tKIM side. KST(m) and sKSTS(m) name the state being added.
                            Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                        tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(m), _
                                        sKSTS(m), 荷重比較TSw, 0, t底版Cal(m))
                            Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                        tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(m), _
                                        sKSTS(m), 荷重比較TSw, 1, t底版Cal(m))
                            If m = 2 Then
                                gPTKI(21).Z(k).P(0) = tMM(0)
                                gPTKI(21).Z(k).P(1) = tMM(1)
                                gPTKI(21).Z(k).Zo = tName1

                                gPTKI(23).Z(k).P(0) = tII(0)
                                gPTKI(23).Z(k).P(1) = tII(1)
                                gPTKI(23).Z(k).Zo = tName2

                                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                                If (荷重比較TSw = 3) Then
                                    ' Under 荷重比較TSw = 3, the alternative pair sSi1 is used only
                                    ' when it differs from tMM by more than 0.0001 in either
                                    ' component. If the main pair is zero, the alternative
                                    ' replaces the main slot; otherwise it goes into the next
                                    ' slot. Example: tMM (0, 0) with sSi1 (5, −3) puts (5, −3) and
                                    ' sSn1 into slot 21. tMM (4, 0) with sSi1 (5, 0) puts (5, 0)
                                    ' into slot 22. The inside side follows the same rule with
                                    ' slots 23 and 24.
                                    If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                            gPTKI(21).Z(k).P(0) = sSi1(0)
                                            gPTKI(21).Z(k).P(1) = sSi1(1)
                                            gPTKI(21).Z(k).Zo = sSn1
                                        Else '+Ｈコマンド---------
                                            gPTKI(22).Z(k).P(0) = sSi1(0)
                                            gPTKI(22).Z(k).P(1) = sSi1(1)
                                            gPTKI(22).Z(k).Zo = sSn1
                                        End If
                                    End If
                                    If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                            gPTKI(23).Z(k).P(0) = sSi2(0)
                                            gPTKI(23).Z(k).P(1) = sSi2(1)
                                            gPTKI(23).Z(k).Zo = sSn2
                                        Else '+Ｈコマンド---------
                                            gPTKI(24).Z(k).P(0) = sSi2(0)
                                            gPTKI(24).Z(k).P(1) = sSi2(1)
                                            gPTKI(24).Z(k).Zo = sSn2
                                        End If
                                    End If
                                End If

                                For m2 = 0 To 1
                                    tMM(m2) = 0 : tII(m2) = 0 : sSi1(m2) = 0 : sSi2(m2) = 0
                                Next
                                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                            ElseIf m = 4 Then
                                gPTKI(25).Z(k).P(0) = tMM(0)
                                gPTKI(25).Z(k).P(1) = tMM(1)
                                gPTKI(25).Z(k).Zo = tName1

                                gPTKI(27).Z(k).P(0) = tII(0)
                                gPTKI(27).Z(k).P(1) = tII(1)
                                gPTKI(27).Z(k).Zo = tName2

                                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                                If (荷重比較TSw = 3) Then
                                    If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                            gPTKI(25).Z(k).P(0) = sSi1(0)
                                            gPTKI(25).Z(k).P(1) = sSi1(1)
                                            gPTKI(25).Z(k).Zo = sSn1
                                        Else '+Ｈコマンド---------
                                            gPTKI(26).Z(k).P(0) = sSi1(0)
                                            gPTKI(26).Z(k).P(1) = sSi1(1)
                                            gPTKI(26).Z(k).Zo = sSn1
                                        End If
                                    End If
                                    If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                            gPTKI(27).Z(k).P(0) = sSi2(0)
                                            gPTKI(27).Z(k).P(1) = sSi2(1)
                                            gPTKI(27).Z(k).Zo = sSn2
                                        Else '+Ｈコマンド---------
                                            gPTKI(28).Z(k).P(0) = sSi2(0)
                                            gPTKI(28).Z(k).P(1) = sSi2(1)
                                            gPTKI(28).Z(k).Zo = sSn2
                                        End If
                                    End If
                                End If

                                For m2 = 0 To 1
                                    tMM(m2) = 0 : tII(m2) = 0 : sSi1(m2) = 0 : sSi2(m2) = 0
                                Next
                                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                            End If
                        Next
                    Next k
                    'H22.10.26永続状態(静穏時) 中 H3データ設定(青色用)
                    Call TKITool(gPTKI(33), gTKISet(0, 2), 1, i断面番号) '永続状態上側
                    ' Slots 33 and 35 take gTKISet(0, 2) with modes 1 and 2 directly, without a
                    ' combine loop.
                    Call TKITool(gPTKI(35), gTKISet(0, 2), 2, i断面番号) '永続状態上側
                Else
                    ' These calls pass section number 0 as a literal, not i断面番号.
                    Call TKITool(gPTKI(21), gTKISet(0, 1), 1, 0)
                    ' Without the floating state, slots 21 and 23 take gTKISet(0, 1), and slots 25
                    ' and 27 take gTKISet(0, 2), as they are. There is no Set_TGP combination, and
                    ' the alternative slots are not written.
                    Call TKITool(gPTKI(23), gTKISet(0, 1), 2, 0)
                    Call TKITool(gPTKI(25), gTKISet(0, 2), 1, 0) '89/5/22 浮上検討の対処 "永続上"--Uplift用
                    Call TKITool(gPTKI(27), gTKISet(0, 2), 2, 0) '89/5/22 浮上検討の対処 "永続下"--Uplift用
                End If

                '地震時用
                If JL2Flg > 0 Then
                    ' With JL2Flg above 0, L1 and L2 are combined over m 1-2 into slots 29 and 31,
                    ' using the same accumulate, store and reset pattern as the permanent group.
                    For m = 0 To 1
                        tMM(m) = 0 : tII(m) = 0 : sSi1(m) = 0 : sSi2(m) = 0
                    Next
                    tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                    ZoA(1) = "L1:L1地震動"
                    ZoA(2) = "L2:L2地震動"
                    For m = 1 To 2
                        ' Only entries 1 and 2 are rewritten here. Higher KST and sKSTS entries
                        ' keep the labels from the permanent block.
                        If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                            KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                            sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                        Else
                            KST(m) = "" : sKSTS(m) = ""
                        End If
                    Next m

                    'L1,L2地震動
                    maxKei = Get_NMax(i断面番号)
                    ' maxKei is read again from Get_NMax for the same section before the seismic
                    ' combine loop.
                    For k = 0 To maxKei + 1
                        For m = 1 To 2
                            If m = 1 Then
                                Call TKITool(tKMM, gTKISet(2, 1), 1, i断面番号) 'L1地震時
                                Call TKITool(tKIM, gTKISet(2, 1), 2, i断面番号) 'L1地震時
                            Else
                                Call TKITool(tKMM, gTKISet(3, 1), 1, i断面番号) 'L2地震時
                                Call TKITool(tKIM, gTKISet(3, 1), 2, i断面番号) 'L2地震時
                            End If
                            Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                        tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(m), _
                                        sKSTS(m), 荷重比較TSw, 0, 1.0)
                            Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                        tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(m), _
                                        sKSTS(m), 荷重比較TSw, 1, 1.0)
                            If m = 2 Then

                                gPTKI(29).Z(k).P(0) = tMM(0)
                                gPTKI(29).Z(k).P(1) = tMM(1)
                                gPTKI(29).Z(k).Zo = tName1

                                gPTKI(31).Z(k).P(0) = tII(0)
                                gPTKI(31).Z(k).P(1) = tII(1)
                                gPTKI(31).Z(k).Zo = tName2

                                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                                If (荷重比較TSw = 3) Then
                                    If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                            gPTKI(29).Z(k).P(0) = sSi1(0)
                                            gPTKI(29).Z(k).P(1) = sSi1(1)
                                            gPTKI(29).Z(k).Zo = sSn1
                                        Else '+Ｈコマンド---------
                                            gPTKI(30).Z(k).P(0) = sSi1(0)
                                            gPTKI(30).Z(k).P(1) = sSi1(1)
                                            gPTKI(30).Z(k).Zo = sSn1
                                        End If
                                    End If
                                    If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                            gPTKI(31).Z(k).P(0) = sSi2(0)
                                            gPTKI(31).Z(k).P(1) = sSi2(1)
                                            gPTKI(31).Z(k).Zo = sSn2
                                        Else '+Ｈコマンド---------
                                            gPTKI(32).Z(k).P(0) = sSi2(0)
                                            gPTKI(32).Z(k).P(1) = sSi2(1)
                                            gPTKI(32).Z(k).Zo = sSn2
                                        End If
                                    End If
                                End If

                                For m2 = 0 To 1
                                    tMM(m2) = 0 : tII(m2) = 0 : sSi1(m2) = 0 : sSi2(m2) = 0
                                Next
                                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                            End If
                        Next
                    Next k
                Else
                    ' With JL2Flg at 0, only L1 is used: slots 29 and 31 take gTKISet(2, 1)
                    ' directly.
                    Call TKITool(gPTKI(29), gTKISet(2, 1), 1, 0) 'L1地震時
                    Call TKITool(gPTKI(31), gTKISet(2, 1), 2, 0) 'L1地震時
                End If

                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                For m = 21 To 36
                    ' Mode 4 is applied to each slot from 21 to 36, with the slot as both source
                    ' and target, after all combinations have been stored.
                    Call TKITool(gPTKI(m), gPTKI(m), 4, i断面番号)
                Next m
                ' With 荷重比較TSw = 2 all KST and sKSTS entries were blanked, so the main slots get
                ' fixed labels here. The alternative slots 22, 24, 26, 28, 30 and 32 are not
                ' relabelled.
                If 荷重比較TSw = 2 Then
                    For k = 0 To maxKei + 1
                        gPTKI(21).Z(k).Zo = "永上:永続状態上側"
                        gPTKI(23).Z(k).Zo = "永下:永続状態下側"
                        gPTKI(25).Z(k).Zo = "永上:永続状態上側"
                        gPTKI(27).Z(k).Zo = "永下:永続状態下側"
                        gPTKI(29).Z(k).Zo = "地上:地震動上側"
                        gPTKI(31).Z(k).Zo = "地下:地震動下側"
                    Next k
                End If

                '永続状態
                Call KeiJyou_View(0, 1, 0, Filenum)

                ' The corner view is written only under K2007Sw = 1 with 設計Sw = 1, the same test
                ' that added the floating state above.
                If K2007Sw = 1 And 設計Sw = 1 Then  'S58 号機函渠のとき
                    '底版,側壁,フーチングの隅角部
                    Call KeiEizoku_View(Filenum, i断面番号)
                End If

                '地震時
                Call KeiJisin_View(2, 1, 0, Filenum)

                ' JL2Flg above 0 adds the KeiJisin_View for column 3 and W2_View with 3.
                If JL2Flg > 0 Then
                    Call KeiJisin_View(3, 1, 0, Filenum)
                    Call W2_View(Filenum, 3, i断面番号)
                End If
            ElseIf (KeiExtendSw = 1) Then
                '"底版コードを荷重条件別にして荷重を組み立てる手法の改修" 1998/01/30
                For k = 0 To 2
                    ' gTKIGou and gTKISet are prepared again at the start of each tide k. The
                    ' gPFTKI1 rows for tide k are assigned from gTKISet at the end of that tide's
                    ' pass, before the next reset.
                    For m = 0 To 3
                        For m2 = 0 To 2
                            gTKIGou(m, m2).SetIti(gTKI0, gBKI0, i断面番号)
                            gTKISet(m, m2).SetIti(gTKI0, gBKI0, i断面番号)
                        Next m2
                    Next m
                    ' k=2 runs only when gWL.XWLName is set; the same test guards the summary
                    ' views.
                    If Not (k = 2 And gWL.XWLName = "") Then
                        For j = 0 To 1
                            ' KeiKento(k, j) enables tide k on side j. A disabled pair builds
                            ' nothing, and its gPFTKI1 rows keep what SetIti gave them.
                            If KeiKento(k, j) <> 0 Then
                                ' The work sets are reset for each tide and side that KeiKento
                                ' enables, so no result carries over from one to the next.
                                gTKI20.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKI21.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKI22.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKI23.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKIHan.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKI07.SetIti(gTKI0, gBKI0, i断面番号)
                                gTKIETC.SetIti(gTKI0, gBKI0, i断面番号)

                                For tiIxx = 0 To 3
                                    ' tiIxx 3 runs only when JL2Flg is not zero.
                                    If Not (tiIxx = 3 And JL2Flg = 0) Then
                                        If tiIxx = 0 Or tiIxx = 1 Then
                                            ' tJxx skips 5k+2. tiIxx 0 and 1 map to 5k and 5k+1,
                                            ' and tiIxx 2 and 3 map to 5k+3 and 5k+4. Example: k=1
                                            ' gives 5, 6, 8 and 9. When the gHanK width for that
                                            ' index is below 0.001, the case is neither built nor
                                            ' printed.
                                            tJxx = 5 * k + tiIxx
                                        ElseIf tiIxx = 2 Or tiIxx = 3 Then
                                            tJxx = 5 * k + tiIxx + 1
                                        End If
                                        If Not gHanK(tJxx, j).Haba < 0.001 Then
                                            If Not tiIxx = 1 Then
                                                ' KTeiK_EX builds cases 0, 2 and 3. Case 0 is
                                                ' printed through KeiJyou_View and cases 2 and 3
                                                ' through KeiJisin_View, right after each build.
                                                Call KTeiK_EX(tiIxx, k, j)
                                                If tiIxx = 0 Then
                                                    Call KeiJyou_View(tiIxx, k, j, Filenum) '永続状態
                                                ElseIf tiIxx = 2 Or tiIxx = 3 Then
                                                    Call KeiJisin_View(tiIxx, k, j, Filenum)
                                                End If
                                            Else
                                                ' The tiIxx=1 case goes through KeiT引波時 twice, for
                                                ' tiN 1 and 2. Its views are written only when the
                                                ' call returns 0. Jo引波Sw decides whether gTKI22 or
                                                ' gTKI23 is passed as the fifth argument.
                                                For tiN = 1 To 2
                                                    If Jo引波Sw = 0 Then
                                                        tJ_ = KeiT引波時(tiN, k, j, gTKI20, gTKI21, gTKIHan, gTKI22, gTKIETC)
                                                    Else
                                                        tJ_ = KeiT引波時(tiN, k, j, gTKI20, gTKI21, gTKIHan, gTKI23, gTKIETC)
                                                    End If
                                                    If tJ_ = 0 Then
                                                        Call KeiD0_View(tiN, k, j, Filenum)
                                                        Call KeiΔR_View(tiN, k, j, Filenum)
                                                        Call KeiW_View(tiN, k, j, Filenum)
                                                    End If
                                                Next
                                            End If
                                        End If
                                    End If
                                Next
                                ' Row layout of gPFTKI1: the + set goes to row 1+4k+2j and the -
                                ' set to row 2+4k+2j, so each tide k takes four rows and each side
                                ' j takes two. Example: k=2, j=1 gives rows 11 and 12. Row 0 is
                                ' the floating state, set by SetFuyuu after the loops. Column 0 is
                                ' +, 1 is -, 2 is the H command (odd rows only), and 3 is seismic
                                ' (L1 in the odd row, L2 in the even row).
                                gPFTKI1(1 + 4 * k + 2 * j, 0) = gTKISet(0, 1) 'Ｌ１常時(浮上)++
                                gPFTKI1(2 + 4 * k + 2 * j, 0) = gTKISet(1, 1) 'Ｌ１常時(浮上)+-
                                gPFTKI1(1 + 4 * k + 2 * j, 1) = gTKISet(0, 2) 'Ｌ１常時(浮上)++
                                gPFTKI1(2 + 4 * k + 2 * j, 1) = gTKISet(1, 2) 'Ｌ１常時(浮上)+-
                                gPFTKI1(1 + 4 * k + 2 * j, 2) = gTKISet(0, 2) 'Ｌ１常時(浮上)Hコマンド 個数のカウントにもちい.
                                gPFTKI1(1 + 4 * k + 2 * j, 3) = gTKISet(2, 1) 'Ｌ１地震時
                                gPFTKI1(2 + 4 * k + 2 * j, 3) = gTKISet(3, 1) 'Ｌ２地震時
                            End If
                        Next j
                    End If
                Next k
                ' Row 0 of columns 0 and 1 takes the floating state from GP(3) and GP(4).
                Call SetFuyuu(GP(3), gPFTKI1(0, 0), i断面番号)
                Call SetFuyuu(GP(4), gPFTKI1(0, 1), i断面番号)
                ' Each pass of tiN combines one gPFTKI1 column over all label rows and stores the
                ' result in that column's slot group.
                For tiN = 0 To 3
                    ' The prefix is "常" when gNameL1 is "常時", otherwise "永". In the same way, "地"
                    ' is used when gNameL2 is "地震時", otherwise "L1".
                    If (gNameL1 = "常時") Then
                        KM = "常"
                    Else
                        KM = "永"
                    End If
                    If (gNameL2 = "地震時") Then
                        KT = "地"
                    Else
                        KT = "L1"
                    End If

                    If tiN <> 3 Then
                        ZoA(0) = "浮:浮遊時"
                        ' Label m matches gPFTKI1 row m. Tide k uses labels 1+4k to 4+4k, j = 0
                        ' gives the × pair and j = 1 the ○ pair, and the even row of each pair is
                        ' the 引 entry. Example: m = 7 is k = 1 and j = 1, labelled LW○.
                        ZoA(1) = KM & "HW×:" & gNameL1 & "H.W.L時上載なし"
                        ZoA(2) = "引HW×:引波時H.W.L時上載なし"
                        ZoA(3) = KM & "HW○:" & gNameL1 & "H.W.L時上載あり"
                        ZoA(4) = "引HW○:引波時H.W.L時上載あり"
                        ZoA(5) = KM & "LW×:" & gNameL1 & "L.W.L時上載なし"
                        ZoA(6) = "引LW×:引波時L.W.L時上載なし"
                        ZoA(7) = KM & "LW○:" & gNameL1 & "L.W.L時上載あり"
                        ZoA(8) = "引LW○:引波時L.W.L時上載あり"
                        ZoA(9) = KM & "XW×:" & gNameL1 & gWL.XWLName & "時上載なし"
                        ZoA(10) = "引XW×:引波時" & gWL.XWLName & "時上載なし"
                        ZoA(11) = KM & "XW○:" & gNameL1 & gWL.XWLName & "時上載あり"
                        ZoA(12) = "引XW○:引波時" & gWL.XWLName & "時上載あり"
                    Else
                        ' The seismic column has no floating entry, so label 0 is blank.
                        ZoA(0) = ""
                        ZoA(1) = KT & "HW×:" & gNameL2 & "H.W.L時上載なし"
                        ZoA(2) = "L2HW×:L2地震動H.W.L時上載なし"
                        ZoA(3) = KT & "HWL○:" & gNameL2 & "H.W.L時上載あり"
                        ZoA(4) = "L2HW○:L2地震動H.W.L時上載あり"
                        ZoA(5) = KT & "LW×:" & gNameL2 & "L.W.L時上載なし"
                        ZoA(6) = "L2LW×:L2地震動L.W.L時上載なし"
                        ZoA(7) = KT & "LW○:" & gNameL2 & "L.W.L時上載あり"
                        ZoA(8) = "L2LW○:L2地震動L.W.L時上載あり"
                        ZoA(9) = KT & "XW×:" & gNameL2 & gWL.XWLName & "時上載なし"
                        ZoA(10) = "L2XW×:L2地震動" & gWL.XWLName & "時上載なし"
                        ZoA(11) = KT & "XW○:" & gNameL2 & gWL.XWLName & "時上載あり"
                        ZoA(12) = "L2XW○:L2地震動" & gWL.XWLName & "時上載あり"
                    End If
                    For m = 0 To 12
                        ' With 荷重比較TSw = 2, every KST and sKSTS entry is blank, so Set_TGP gets
                        ' empty names for all 13 rows.
                        If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                            KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                            sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                        Else
                            KST(m) = "" : sKSTS(m) = ""
                        End If
                    Next m

                    ' The accumulators are cleared at the start of each point k, because one point
                    ' of one column is combined over all 13 rows before it is stored.
                    For k = 0 To maxKei + 1
                        For m = 0 To 1
                            tMM(m) = 0 : tII(m) = 0 : sSi1(m) = 0 : sSi2(m) = 0
                        Next
                        tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                        For m = 0 To 12
                            ' The floating row 0 takes part only in the + and - columns (tiN 0 and
                            ' 1). The H-command column (tiN 2) takes only odd rows, which are the
                            ' only rows filled in column 2. Rows never written keep what SetIti
                            ' gave them before the loops.
                            If Not (m = 0 And tiN >= 2) Then
                                If Not (tiN = 2 And m Mod 2 = 0) Then
                                    ' Row m is turned back into tide and side. Rows 1-4 give
                                    ' xxx=0, rows 5-8 give xxx=1 and rows 9-12 give xxx=2. An m
                                    ' mod 4 of 1 or 2 gives yy=0; 3 or 0 gives yy=1. Example: m=7
                                    ' gives xxx=1 and yy=1, which is the row 1+4*1+2*1=7 written
                                    ' when gPFTKI1 was filled. This mapping and that row formula
                                    ' must change together.
                                    If m >= 1 And m <= 4 Then
                                        xxx = 0
                                    ElseIf m >= 5 And m <= 8 Then
                                        xxx = 1
                                    ElseIf m >= 9 And m <= 12 Then
                                        xxx = 2
                                    End If
                                    If (m Mod 4 = 1 Or m Mod 4 = 2) Then
                                        yy = 0
                                    ElseIf (m Mod 4 = 3 Or m Mod 4 = 0) Then
                                        yy = 1
                                    End If
                                    ' OrElse keeps KeiKento from being read for m = 0, since xxx
                                    ' and yy are not set for that row. Row 0 therefore always
                                    ' joins whenever the tests above let it through.
                                    If m = 0 OrElse KeiKento(xxx, yy) <> 0 Then
                                        Call TKITool(tKMM, gPFTKI1(m, tiN), 1, i断面番号)
                                        Call TKITool(tKIM, gPFTKI1(m, tiN), 2, i断面番号)

                                        '変化のあるものをセット
                                        Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                                     tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(m), _
                                                     sKSTS(m), 荷重比較TSw, 0, 1.0)
                                        Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                                     tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(m), _
                                                     sKSTS(m), 荷重比較TSw, 1, 1.0)
                                    End If
                                End If
                            End If
                        Next m

                        ' Slot groups by column: + uses 21-24, - uses 25-28, the H command uses
                        ' 33-36 and seismic uses 29-32. In each group KMMx and KIMx take the
                        ' outside result and its alternative, and KTI1x and KTI2x take the inside
                        ' result and its alternative.
                        If tiN = 0 Then '+
                            KMMx = 21 : KIMx = 22 : KTI1x = 23 : KTI2x = 24
                        ElseIf tiN = 1 Then '-
                            KMMx = 25 : KIMx = 26 : KTI1x = 27 : KTI2x = 28
                        ElseIf tiN = 2 Then 'Hコマンド
                            KMMx = 33 : KIMx = 34 : KTI1x = 35 : KTI2x = 36
                        ElseIf tiN = 3 Then '地震時
                            KMMx = 29 : KIMx = 30 : KTI1x = 31 : KTI2x = 32
                        End If
                        ' The main result is stored first. The 荷重比較TSw = 3 test may then overwrite
                        ' the main slot or fill the alternative slot, using the same rule as the
                        ' 一断面 path.
                        gPTKI(KMMx).Z(k).P(0) = tMM(0)
                        gPTKI(KMMx).Z(k).P(1) = tMM(1)
                        gPTKI(KMMx).Z(k).Zo = tName1
                        gPTKI(KTI1x).Z(k).P(0) = tII(0)
                        gPTKI(KTI1x).Z(k).P(1) = tII(1)
                        gPTKI(KTI1x).Z(k).Zo = tName2

                        If (荷重比較TSw = 3) Then
                            If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                    gPTKI(KMMx).Z(k).P(0) = sSi1(0)
                                    gPTKI(KMMx).Z(k).P(1) = sSi1(1)
                                    gPTKI(KMMx).Z(k).Zo = sSn1
                                Else '+Ｈコマンド---------
                                    gPTKI(KIMx).Z(k).P(0) = sSi1(0)
                                    gPTKI(KIMx).Z(k).P(1) = sSi1(1)
                                    gPTKI(KIMx).Z(k).Zo = sSn1
                                End If
                            End If
                            If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                    gPTKI(KTI1x).Z(k).P(0) = sSi2(0)
                                    gPTKI(KTI1x).Z(k).P(1) = sSi2(1)
                                    gPTKI(KTI1x).Z(k).Zo = sSn2
                                Else '+Ｈコマンド---------
                                    gPTKI(KTI2x).Z(k).P(0) = sSi2(0)
                                    gPTKI(KTI2x).Z(k).P(1) = sSi2(1)
                                    gPTKI(KTI2x).Z(k).Zo = sSn2
                                End If
                            End If
                        End If
                    Next k
                Next tiN

                ' Mode 4 runs over slots 21-36 only after all four columns are stored.
                For m = 21 To 36
                    Call TKITool(gPTKI(m), gPTKI(m), 4, i断面番号)
                Next m

                ' A summary is written for each column j and each tide where either side is
                ' enabled. The final listing per column follows.
                For j = 0 To 3
                    For k = 0 To 2
                        If Not (k = 2 And gWL.XWLName = "") Then
                            If KeiKento(k, 0) = 1 Or KeiKento(k, 1) = 1 Then
                                Call Ke_View設計荷重まとめ(j, k, Filenum)
                            End If
                        End If
                    Next k
                Next j
                For j = 0 To 3
                    ' Ke_View設計荷重確定 runs for all four columns, whatever KeiKento holds.
                    Call Ke_View設計荷重確定(j, Filenum)
                Next j

            End If
        Else '②一般部(順も合わせた)
            ' i破壊 is 1 until the first case is printed in the case loop and 0 from then on,
            ' including for the 法線平行 section. The permanent-state calls that run before the case
            ' loop in this section therefore receive 1.
            Dim i破壊 As Integer = 1
            ' Section 0 is built first. Section 1 follows only under the 函Sw test further down.
            i断面番号 = 0
            maxKei = Get_NMax(i断面番号)
            tKMM.SetIti(gTKI0, gBKI0, i断面番号)
            tKIM.SetIti(gTKI0, gBKI0, i断面番号)
            If (底永続検討Sw = 1) Then
                For j = 0 To 3
                    ' j = 3 never runs, and j = 2 runs only when gkntFnl.XWL is not 0, so with XWL
                    ' at 0 only tides 0 and 1 are built.
                    If Not (j Mod 4 = 3 Or (j Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                        ' KTeiBoEizoku with 0 and D0_View with 0 give the first permanent set. The
                        ' second loop repeats the same steps with 1.
                        Call KTeiBoEizoku(j, 0, i断面番号) '永続状態
                        Call D0_View(Filenum, j, i破壊, i断面番号, 0)

                        ' gTKI03 is read right after each build to keep the permanent result for
                        ' tide j: column 1 here, column 2 in the next loop.
                        gPTKISEI(j, 1).Clone(gTKI03)
                    End If
                Next j

                For j = 0 To 3
                    If Not (j Mod 4 = 3 Or (j Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                        Call KTeiBoEizoku(j, 1, i断面番号) '永続状態
                        Call D0_View(Filenum, j, i破壊, i断面番号, 1)

                        gPTKISEI(j, 2).Clone(gTKI03)
                    End If
                Next j
            End If


            ' Case k runs from 0 to 15 in four groups of four. k mod 4 = 3 is always skipped, and
            ' k mod 4 = 2 is skipped when gkntFnl.XWL is 0. tJ selects the 検討潮位Sw column: k 0-7
            ' give k mod 4 and k 8-15 give 4 + k mod 4. Example: k=9 gives tJ=5 and k=5 gives
            ' tJ=1. Each result goes to gPTKI(k+1), so this loop never fills slots 4, 8, 12 or 16.
            For k = 0 To 15
                If Not (k Mod 4 = 3 Or (k Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                    If (k <= 7) Then
                        tJ = k Mod 4
                    Else
                        tJ = 4 + k Mod 4
                    End If
                    ' In this loop the second index of 検討潮位Sw is the section number, whereas the
                    ' 係防Sw = 2 part used iHWZ there.
                    If (検討潮位Sw(tJ, i断面番号) = 1) Then
                        ' GKTeiBo builds case k. D0_View with -1, ΔR_View and W_View then print
                        ' it, in that order, before gTKI09 and gTKI03 are kept.
                        Call GKTeiBo(k, i断面番号)
                        Call D0_View(Filenum, k, i破壊, i断面番号, -1)
                        i破壊 = 0

                        Call ΔR_View(Filenum, k, i断面番号)
                        Call W_View(Filenum, k, i断面番号)
                        ' gTKI09 is the case result kept per slot. For k 0-2, gTKI03 is also kept
                        ' in column 0 of gPTKISEI as the static set used for slots 33-36.
                        gPTKI(k + 1).Clone(gTKI09)
                        If k = 0 Or k = 1 Or k = 2 Then
                            gPTKISEI(k, 0).Clone(gTKI03)
                        End If
                    End If
                End If
            Next

            ' The accumulators are cleared once before the combine loop. After that, the stores at
            ' m = 8 and m = 16 clear them.
            For tiN = 0 To 1
                tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
            Next
            tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

            ' SetFuyuu writes slots 8 and 16 after the case loop. Without it they keep the gTKI0
            ' contents, because cases k=7 and 15 are always skipped.
            If K2007Sw = 1 And 設計Sw = 1 Then  'S58 号機函渠のとき
                Call SetFuyuu(GP(3), gPTKI(8), i断面番号)
                Call SetFuyuu(GP(4), gPTKI(16), i断面番号)
            End If

            ' Label m belongs to slot gPTKI(m). ZoA(4) is blank because slot 4 is never filled.
            ' ZoA(8) names slot 8 as the floating state, which only SetFuyuu writes.
            ZoA(1) = Mj波の山S & "HWL:" & Mj波の山M & "H.W.L時"
            ZoA(2) = Mj波の山S & "LWL:" & Mj波の山M & "L.W.L時"
            ZoA(3) = Mj波の山S & "任意:" & Mj波の山M & gWL.XWLName & "時"
            ZoA(4) = ""
            ZoA(5) = Mj波の谷S & "HWL:" & Mj波の谷M & "H.W.L時"
            ZoA(6) = Mj波の谷S & "LWL:" & Mj波の谷M & "L.W.L時"
            ZoA(7) = Mj波の谷S & "任意:" & Mj波の谷M & gWL.XWLName & "時"
            ZoA(8) = "浮遊時:浮遊時"
            For m = 1 To 8
                ' Entries 9-16 repeat 1-8, so the second group of slots gets the same labels as
                ' the first.
                ZoA(8 + m) = ZoA(m)
            Next
            ' KST(0) is also derived here from whatever ZoA(0) holds, but the combine loop below
            ' starts at m = 1.
            For m = 0 To 16
                If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                    KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                    sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                Else
                    KST(m) = "" : sKSTS(m) = ""
                End If
            Next m
            ' For each point k, slots 1 to 16 are passed in order, each with label
            ' KST(m)/sKSTS(m). Slots 4 and 12 have blank labels.
            For k = 0 To maxKei + 1
                For m = 1 To 16
                    Call TKITool(tKMM, gPTKI(m), 1, i断面番号)
                    Call TKITool(tKIM, gPTKI(m), 2, i断面番号)
                    Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                 tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(m), _
                                 sKSTS(m), 荷重比較TSw, 0, 1.0)
                    Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                 tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(m), _
                                 sKSTS(m), 荷重比較TSw, 1, 1.0)

                    ' m=8 closes the first group (slots 1-8) into 21/23, and m=16 closes the
                    ' second (9-16) into 25/27. Clearing the accumulators after each store keeps
                    ' the two groups apart.
                    If m = 8 Then
                        If (底永続検討Sw = 1) Then
                            ' When 底永続検討Sw = 1, the permanent-state results kept in column 1 of
                            ' gPTKISEI join the first group before it is stored. Entries whose
                            ' tide was skipped when building them keep the gTKI0 contents given at
                            ' the reset.
                            ReDim ZoAx(3)
                            ZoAx(0) = "永続HWL:永続状態H.W.L時"
                            ZoAx(1) = "永続LWL:永続状態L.W.L時"
                            ZoAx(2) = "永続任意:永続状態" & gWL.XWLName & "時"
                            ZoAx(3) = ""
                            ReDim KSTx(3), sKSTSx(3)
                            ' ZoAx(3) is blank, so entry 3 is passed with empty labels.
                            For m2 = 0 To 3
                                If (InStr(ZoAx(m2), ":") > 0) And (荷重比較TSw <> 2) Then
                                    KSTx(m2) = Left(ZoAx(m2), InStr(ZoAx(m2), ":") - 1)
                                    sKSTSx(m2) = Mid(ZoAx(m2), InStr(ZoAx(m2), ":") + 1)
                                Else
                                    KSTx(m2) = "" : sKSTSx(m2) = ""
                                End If
                            Next m2
                            For m2 = 0 To 3
                                Call TKITool(tKMM, gPTKISEI(m2, 1), 1, i断面番号) ' 永続状態下側
                                Call TKITool(tKIM, gPTKISEI(m2, 1), 2, i断面番号) ' 永続状態下側
                                Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                             tKMM.Z(k).P(0), tKMM.Z(k).P(1), KSTx(m2), _
                                             sKSTSx(m2), 荷重比較TSw, 0, 1.0)
                                Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                             tKIM.Z(k).P(0), tKIM.Z(k).P(1), KSTx(m2), _
                                             sKSTSx(m2), 荷重比較TSw, 1, 1.0)
                            Next m2
                        End If

                        ' The store comes after the permanent entries have joined, so slots 21 and
                        ' 23 hold the first group combined with column 1 of gPTKISEI.
                        gPTKI(21).Z(k).P(0) = tMM(0)
                        gPTKI(21).Z(k).P(1) = tMM(1)
                        gPTKI(21).Z(k).Zo = tName1

                        gPTKI(23).Z(k).P(0) = tII(0)
                        gPTKI(23).Z(k).P(1) = tII(1)
                        gPTKI(23).Z(k).Zo = tName2

                        'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                        If (荷重比較TSw = 3) Then
                            If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                    gPTKI(21).Z(k).P(0) = sSi1(0)
                                    gPTKI(21).Z(k).P(1) = sSi1(1)
                                    gPTKI(21).Z(k).Zo = sSn1
                                Else '+Ｈコマンド---------
                                    gPTKI(22).Z(k).P(0) = sSi1(0)
                                    gPTKI(22).Z(k).P(1) = sSi1(1)
                                    gPTKI(22).Z(k).Zo = sSn1
                                End If
                            End If
                            If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                    gPTKI(23).Z(k).P(0) = sSi2(0)
                                    gPTKI(23).Z(k).P(1) = sSi2(1)
                                    gPTKI(23).Z(k).Zo = sSn2
                                Else '+Ｈコマンド---------
                                    gPTKI(24).Z(k).P(0) = sSi2(0)
                                    gPTKI(24).Z(k).P(1) = sSi2(1)
                                    gPTKI(24).Z(k).Zo = sSn2
                                End If
                            End If
                        End If
                        For tiN = 0 To 1
                            tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                        Next
                        tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                    ElseIf m = 16 Then
                        If (底永続検討Sw = 1) Then
                            ReDim ZoAx(3)
                            ZoAx(0) = "永続HWL:永続状態H.W.L時"
                            ZoAx(1) = "永続LWL:永続状態L.W.L時"
                            ZoAx(2) = "永続任意:永続状態" & gWL.XWLName & "時"
                            ZoAx(3) = ""
                            ReDim KSTx(3), sKSTSx(3)
                            For m2 = 0 To 3
                                If (InStr(ZoAx(m2), ":") > 0) And (荷重比較TSw <> 2) Then
                                    KSTx(m2) = Left(ZoAx(m2), InStr(ZoAx(m2), ":") - 1)
                                    sKSTSx(m2) = Mid(ZoAx(m2), InStr(ZoAx(m2), ":") + 1)
                                Else
                                    KSTx(m2) = "" : sKSTSx(m2) = ""
                                End If
                            Next m2
                            For m2 = 0 To 3
                                ' The same as for m=8, but using the permanent results kept in
                                ' column 2 of gPTKISEI for the second group.
                                Call TKITool(tKMM, gPTKISEI(m2, 2), 1, i断面番号) ' 永続状態上側
                                Call TKITool(tKIM, gPTKISEI(m2, 2), 2, i断面番号) ' 永続状態上側
                                Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                             tKMM.Z(k).P(0), tKMM.Z(k).P(1), KSTx(m2), _
                                             sKSTSx(m2), 荷重比較TSw, 0, 1.0)
                                Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                             tKIM.Z(k).P(0), tKIM.Z(k).P(1), KSTx(m2), _
                                             sKSTSx(m2), 荷重比較TSw, 1, 1.0)
                            Next m2
                        End If

                        gPTKI(25).Z(k).P(0) = tMM(0)
                        gPTKI(25).Z(k).P(1) = tMM(1)
                        gPTKI(25).Z(k).Zo = tName1

                        gPTKI(27).Z(k).P(0) = tII(0)
                        gPTKI(27).Z(k).P(1) = tII(1)
                        gPTKI(27).Z(k).Zo = tName2

                        'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                        If (荷重比較TSw = 3) Then
                            If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                    gPTKI(25).Z(k).P(0) = sSi1(0)
                                    gPTKI(25).Z(k).P(1) = sSi1(1)
                                    gPTKI(25).Z(k).Zo = sSn1
                                Else '+Ｈコマンド---------
                                    gPTKI(26).Z(k).P(0) = sSi1(0)
                                    gPTKI(26).Z(k).P(1) = sSi1(1)
                                    gPTKI(26).Z(k).Zo = sSn1
                                End If
                            End If
                            If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                '+Ｈコマンド---------
                                If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                    gPTKI(27).Z(k).P(0) = sSi2(0)
                                    gPTKI(27).Z(k).P(1) = sSi2(1)
                                    gPTKI(27).Z(k).Zo = sSn2
                                Else '+Ｈコマンド---------
                                    gPTKI(28).Z(k).P(0) = sSi2(0)
                                    gPTKI(28).Z(k).P(1) = sSi2(1)
                                    gPTKI(28).Z(k).Zo = sSn2
                                End If
                            End If
                        End If
                        For tiN = 0 To 1
                            tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                        Next
                        tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                    End If
                Next m
            Next k
            'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
            For m = 21 To 32
                ' Mode 4 covers slots 21-32 here. Slots 33-36 get it only in the static block
                ' below.
                Call TKITool(gPTKI(m), gPTKI(m), 4, i断面番号)
            Next m
            '鉄筋解析モデルの図出力
            For m = 1 To 2
                ' m = 1 and m = 2 select the two views for this section. For each m, W2_View, when
                ' it runs, follows Bo_View.
                Call Bo_View(Filenum, m, i断面番号)

                ' The second view is written only for 荷重比較TSw = 3, or for 係防Sw = 2 with
                ' gkntFnl.XWL = 1.
                If 荷重比較TSw = 3 Or (係防Sw = 2 And gkntFnl.XWL = 1) Then
                    Call W2_View(Filenum, m, i断面番号)
                End If

            Next m

            '永続状態(静穏時)
            If (K2007Sw = 1) And (設計Sw = 1) Then  'S58 号機函渠のとき

                ' Labels 0-2 name the static results kept in column 0 of gPTKISEI from cases 0-2.
                ' Label 3 is blank, and the loop below stops at j = 2.
                ZoA(0) = "静HWL:静穏時H.W.L時"
                ZoA(1) = "静LWL:静穏時L.W.L時"
                ZoA(2) = "静任意:静穏時" & gWL.XWLName & "時"
                ZoA(3) = ""
                For m = 0 To 3
                    If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                        KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                        sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                    Else
                        KST(m) = "" : sKSTS(m) = ""
                    End If
                Next m
                For tiN = 0 To 1
                    tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                Next
                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                For k = 0 To maxKei + 1
                    For j = 0 To 2
                        ' j 0-2 read the static results kept from cases k 0-2 and combine them.
                        ' The result is stored once, at j=2, into slots 33/35.
                        Call TKITool(tKMM, gPTKISEI(j, 0), 1, i断面番号) '89/5/22静穏時
                        Call TKITool(tKIM, gPTKISEI(j, 0), 2, i断面番号) '89/5/22静穏時
                        Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                     tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(j), _
                                     sKSTS(j), 荷重比較TSw, 0, 1.0)
                        Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                     tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(j), _
                                     sKSTS(j), 荷重比較TSw, 1, 1.0)

                        If j = 2 Then
                            gPTKI(33).Z(k).P(0) = tMM(0)
                            gPTKI(33).Z(k).P(1) = tMM(1)
                            gPTKI(33).Z(k).Zo = tName1

                            gPTKI(35).Z(k).P(0) = tII(0)
                            gPTKI(35).Z(k).P(1) = tII(1)
                            gPTKI(35).Z(k).Zo = tName2

                            'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                            If (荷重比較TSw = 3) Then
                                If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                        gPTKI(33).Z(k).P(0) = sSi1(0)
                                        gPTKI(33).Z(k).P(1) = sSi1(1)
                                        gPTKI(33).Z(k).Zo = sSn1
                                    Else '+Ｈコマンド---------
                                        gPTKI(34).Z(k).P(0) = sSi1(0)
                                        gPTKI(34).Z(k).P(1) = sSi1(1)
                                        gPTKI(34).Z(k).Zo = sSn1
                                    End If
                                End If
                                If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                        gPTKI(35).Z(k).P(0) = sSi2(0)
                                        gPTKI(35).Z(k).P(1) = sSi2(1)
                                        gPTKI(35).Z(k).Zo = sSn2
                                    Else '+Ｈコマンド---------
                                        gPTKI(36).Z(k).P(0) = sSi2(0)
                                        gPTKI(36).Z(k).P(1) = sSi2(1)
                                        gPTKI(36).Z(k).Zo = sSn2
                                    End If
                                End If
                            End If
                            For tiN = 0 To 1
                                tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                            Next
                            tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                        End If
                    Next j
                Next k
                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                For m = 33 To 36
                    Call TKITool(gPTKI(m), gPTKI(m), 4, i断面番号)
                Next m

                ' W3_View writes the static-state combination of this section.
                Call W3_View(Filenum, i断面番号)
            End If

            ' The 法線平行 section (section 1) is built only for 函Sw = 1, and not when 堤頭側底版省略Sw is 1.
            ' It repeats the section-0 steps into gBTKI and gBTKISEI.
            If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then '省略時処理せず
                ' Section 1 uses the same maxKei rule, working sets and label scheme as section 0,
                ' but writes into gBTKI and gBTKISEI, so the section-0 slots stay as they were.
                i断面番号 = 1
                maxKei = Get_NMax(i断面番号)
                tKMM.SetIti(gTKI0, gBKI0, i断面番号)
                tKIM.SetIti(gTKI0, gBKI0, i断面番号)

                ' The section-1 heading tests Futype(1, 0) and Futype(1, 1).
                If gAtu.Futype(i断面番号, 0) = 1 Or gAtu.Futype(i断面番号, 1) = 1 Then
                    PrintLine(Filenum, "$M2 底版・フーチング－法線平行方向断面")
                Else
                    PrintLine(Filenum, "$M2 底版－法線平行方向断面")
                End If

                If (底永続検討Sw = 1) Then
                    For j = 0 To 3
                        If Not (j Mod 4 = 3 Or (j Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                            Call KTeiBoEizoku(j, 0, i断面番号) '永続状態
                            ' i破壊 keeps the value left by section 0, which is 0 once any section-0
                            ' case has been printed.
                            Call D0_View(Filenum, j, i破壊, i断面番号, 0)

                            gBTKISEI(j, 1).Clone(gTKI03)
                        End If
                    Next j

                    For j = 0 To 3
                        If Not (j Mod 4 = 3 Or (j Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                            Call KTeiBoEizoku(j, 1, i断面番号) '永続状態
                            Call D0_View(Filenum, j, i破壊, i断面番号, 1)

                            gBTKISEI(j, 2).Clone(gTKI03)
                        End If
                    Next j
                End If


                For k = 0 To 15
                    If Not (k Mod 4 = 3 Or (k Mod 4 = 2 And gkntFnl.XWL = 0)) Then
                        If (k <= 7) Then
                            tJ = k Mod 4
                        Else
                            tJ = 4 + k Mod 4
                        End If
                        If (検討潮位Sw(tJ, i断面番号) = 1) Then
                            ' Cases use 検討潮位Sw column tJ with section 1, so a tide can be checked
                            ' in one section and not in the other.
                            Call GKTeiBo(k, i断面番号)
                            Call D0_View(Filenum, k, i破壊, i断面番号, -1)
                            i破壊 = 0

                            Call ΔR_View(Filenum, k, i断面番号)
                            Call W_View(Filenum, k, i断面番号)
                            gBTKI(k + 1).Clone(gTKI09)
                            If k = 0 Or k = 1 Or k = 2 Then
                                gBTKISEI(k, 0).Clone(gTKI03)
                            End If
                        End If
                    End If
                Next

                For tiN = 0 To 1
                    tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                Next
                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                If K2007Sw = 1 And 設計Sw = 1 Then  'S58 号機函渠のとき
                    ' GP(3) and GP(4) go into slots 8 and 16 of gBTKI, as they did for section 0.
                    Call SetFuyuu(GP(3), gBTKI(8), i断面番号)
                    Call SetFuyuu(GP(4), gBTKI(16), i断面番号)
                End If

                ZoA(1) = Mj波の山S & "HWL:" & Mj波の山M & "H.W.L時"
                ZoA(2) = Mj波の山S & "LWL:" & Mj波の山M & "L.W.L時"
                ZoA(3) = Mj波の山S & "任意:" & Mj波の山M & gWL.XWLName & "時"
                ZoA(4) = ""

                ZoA(5) = Mj波の谷S & "HWL:" & Mj波の谷M & "H.W.L時"
                ZoA(6) = Mj波の谷S & "LWL:" & Mj波の谷M & "L.W.L時"
                ZoA(7) = Mj波の谷S & "任意:" & Mj波の谷M & gWL.XWLName & "時"

                ZoA(8) = "浮遊時:浮遊時"

                For m = 1 To 8
                    ZoA(8 + m) = ZoA(m)
                Next

                For m = 0 To 16
                    If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                        KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                        sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                    Else
                        KST(m) = "" : sKSTS(m) = ""
                    End If
                Next m
                ' This is the same two-group combination as for section 0: it closes at m = 8 into
                ' slots 21/23 and at m = 16 into slots 25/27 of gBTKI.
                For k = 0 To maxKei + 1
                    For m = 1 To 16
                        Call TKITool(tKMM, gBTKI(m), 1, i断面番号)
                        Call TKITool(tKIM, gBTKI(m), 2, i断面番号)
                        Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                     tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(m), _
                                     sKSTS(m), 荷重比較TSw, 0, 1.0)
                        Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                     tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(m), _
                                     sKSTS(m), 荷重比較TSw, 1, 1.0)

                        If m = 8 Then
                            If (底永続検討Sw = 1) Then
                                ReDim ZoAx(3)
                                ZoAx(0) = "永続HWL:永続状態H.W.L時"
                                ZoAx(1) = "永続LWL:永続状態L.W.L時"
                                ZoAx(2) = "永続任意:永続状態" & gWL.XWLName & "時"
                                ZoAx(3) = ""
                                ReDim KSTx(3), sKSTSx(3)
                                For m2 = 0 To 3
                                    If (InStr(ZoAx(m2), ":") > 0) And (荷重比較TSw <> 2) Then
                                        KSTx(m2) = Left(ZoAx(m2), InStr(ZoAx(m2), ":") - 1)
                                        sKSTSx(m2) = Mid(ZoAx(m2), InStr(ZoAx(m2), ":") + 1)
                                    Else
                                        KSTx(m2) = "" : sKSTSx(m2) = ""
                                    End If
                                Next m2
                                For m2 = 0 To 3
                                    Call TKITool(tKMM, gBTKISEI(m2, 1), 1, i断面番号) ' 永続状態下側
                                    Call TKITool(tKIM, gBTKISEI(m2, 1), 2, i断面番号) ' 永続状態下側
                                    Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                                 tKMM.Z(k).P(0), tKMM.Z(k).P(1), KSTx(m2), _
                                                 sKSTSx(m2), 荷重比較TSw, 0, 1.0)
                                    Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                                 tKIM.Z(k).P(0), tKIM.Z(k).P(1), KSTx(m2), _
                                                 sKSTSx(m2), 荷重比較TSw, 1, 1.0)
                                Next m2
                            End If

                            gBTKI(21).Z(k).P(0) = tMM(0)
                            gBTKI(21).Z(k).P(1) = tMM(1)
                            gBTKI(21).Z(k).Zo = tName1

                            gBTKI(23).Z(k).P(0) = tII(0)
                            gBTKI(23).Z(k).P(1) = tII(1)
                            gBTKI(23).Z(k).Zo = tName2

                            'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                            If (荷重比較TSw = 3) Then
                                If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                        gBTKI(21).Z(k).P(0) = sSi1(0)
                                        gBTKI(21).Z(k).P(1) = sSi1(1)
                                        gBTKI(21).Z(k).Zo = sSn1
                                    Else '+Ｈコマンド---------
                                        gBTKI(22).Z(k).P(0) = sSi1(0)
                                        gBTKI(22).Z(k).P(1) = sSi1(1)
                                        gBTKI(22).Z(k).Zo = sSn1
                                    End If
                                End If
                                If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                        gBTKI(23).Z(k).P(0) = sSi2(0)
                                        gBTKI(23).Z(k).P(1) = sSi2(1)
                                        gBTKI(23).Z(k).Zo = sSn2
                                    Else '+Ｈコマンド---------
                                        gBTKI(24).Z(k).P(0) = sSi2(0)
                                        gBTKI(24).Z(k).P(1) = sSi2(1)
                                        gBTKI(24).Z(k).Zo = sSn2
                                    End If
                                End If
                            End If
                            For tiN = 0 To 1
                                tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                            Next
                            tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                        ElseIf m = 16 Then
                            If (底永続検討Sw = 1) Then
                                ReDim ZoAx(3)
                                ZoAx(0) = "永続HWL:永続状態H.W.L時"
                                ZoAx(1) = "永続LWL:永続状態L.W.L時"
                                ZoAx(2) = "永続任意:永続状態" & gWL.XWLName & "時"
                                ZoAx(3) = ""
                                ReDim KSTx(3), sKSTSx(3)
                                For m2 = 0 To 3
                                    If (InStr(ZoAx(m2), ":") > 0) And (荷重比較TSw <> 2) Then
                                        KSTx(m2) = Left(ZoAx(m2), InStr(ZoAx(m2), ":") - 1)
                                        sKSTSx(m2) = Mid(ZoAx(m2), InStr(ZoAx(m2), ":") + 1)
                                    Else
                                        KSTx(m2) = "" : sKSTSx(m2) = ""
                                    End If
                                Next m2

                                For m2 = 0 To 3
                                    Call TKITool(tKMM, gBTKISEI(m2, 2), 1, i断面番号) ' 永続状態上側
                                    Call TKITool(tKIM, gBTKISEI(m2, 2), 2, i断面番号) ' 永続状態上側
                                    Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                                 tKMM.Z(k).P(0), tKMM.Z(k).P(1), KSTx(m2), _
                                                 sKSTSx(m2), 荷重比較TSw, 0, 1.0)
                                    Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                                 tKIM.Z(k).P(0), tKIM.Z(k).P(1), KSTx(m2), _
                                                 sKSTSx(m2), 荷重比較TSw, 1, 1.0)
                                Next m2
                            End If

                            gBTKI(25).Z(k).P(0) = tMM(0)
                            gBTKI(25).Z(k).P(1) = tMM(1)
                            gBTKI(25).Z(k).Zo = tName1

                            gBTKI(27).Z(k).P(0) = tII(0)
                            gBTKI(27).Z(k).P(1) = tII(1)
                            gBTKI(27).Z(k).Zo = tName2
                            'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                            If (荷重比較TSw = 3) Then
                                If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                        gBTKI(25).Z(k).P(0) = sSi1(0)
                                        gBTKI(25).Z(k).P(1) = sSi1(1)
                                        gBTKI(25).Z(k).Zo = sSn1
                                    Else '+Ｈコマンド---------
                                        gBTKI(26).Z(k).P(0) = sSi1(0)
                                        gBTKI(26).Z(k).P(1) = sSi1(1)
                                        gBTKI(26).Z(k).Zo = sSn1
                                    End If
                                End If
                                If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                    '+Ｈコマンド---------
                                    If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                        gBTKI(27).Z(k).P(0) = sSi2(0)
                                        gBTKI(27).Z(k).P(1) = sSi2(1)
                                        gBTKI(27).Z(k).Zo = sSn2
                                    Else '+Ｈコマンド---------
                                        gBTKI(28).Z(k).P(0) = sSi2(0)
                                        gBTKI(28).Z(k).P(1) = sSi2(1)
                                        gBTKI(28).Z(k).Zo = sSn2
                                    End If
                                End If
                            End If
                            For tiN = 0 To 1
                                tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                            Next
                            tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                        End If
                    Next m
                Next k
                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                For m = 21 To 32
                    ' Mode 4 covers gBTKI slots 21-32 here. Slots 33-36 get it only in the static
                    ' block below.
                    Call TKITool(gBTKI(m), gBTKI(m), 4, i断面番号)
                Next m
                '隔壁の法線平行方向の断面
                '鉄筋解析モデルの図出力
                For m = 1 To 2
                    ' As for section 0, W2_View runs after Bo_View for each m only under 荷重比較TSw =
                    ' 3, or under 係防Sw = 2 with gkntFnl.XWL = 1.
                    Call Bo_View(Filenum, m, i断面番号)

                    If 荷重比較TSw = 3 Or (係防Sw = 2 And gkntFnl.XWL = 1) Then
                        Call W2_View(Filenum, m, i断面番号)
                    End If
                Next m


                ' The section-1 static block combines column 0 of gBTKISEI over j 0-2 into slots
                ' 33/35, with the same labels and store rule as section 0.
                If (K2007Sw = 1) And (設計Sw = 1) Then  'S58 号機函渠のとき
                    '永続状態(静穏時)
                    ZoA(0) = "静HWL:静穏時H.W.L時"
                    ZoA(1) = "静LWL:静穏時L.W.L時"
                    ZoA(2) = "静任意:静穏時" & gWL.XWLName & "時"
                    ZoA(3) = ""
                    For m = 0 To 3
                        If (InStr(ZoA(m), ":") > 0) And (荷重比較TSw <> 2) Then
                            KST(m) = Left(ZoA(m), InStr(ZoA(m), ":") - 1)
                            sKSTS(m) = Mid(ZoA(m), InStr(ZoA(m), ":") + 1)
                        Else
                            KST(m) = "" : sKSTS(m) = ""
                        End If
                    Next m
                    For tiN = 0 To 1
                        tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                    Next
                    tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""

                    For k = 0 To maxKei + 1
                        For j = 0 To 2
                            Call TKITool(tKMM, gBTKISEI(j, 0), 1, i断面番号) '89/5/22静穏時
                            Call TKITool(tKIM, gBTKISEI(j, 0), 2, i断面番号) '89/5/22静穏時
                            Call Set_TGP(tMM(0), tMM(1), sSi1(0), sSi1(1), tName1, sSn1, _
                                         tKMM.Z(k).P(0), tKMM.Z(k).P(1), KST(j), _
                                         sKSTS(j), 荷重比較TSw, 0, 1.0)
                            Call Set_TGP(tII(0), tII(1), sSi2(0), sSi2(1), tName2, sSn2, _
                                         tKIM.Z(k).P(0), tKIM.Z(k).P(1), KST(j), _
                                         sKSTS(j), 荷重比較TSw, 1, 1.0)

                            If j = 2 Then
                                gBTKI(33).Z(k).P(0) = tMM(0)
                                gBTKI(33).Z(k).P(1) = tMM(1)
                                gBTKI(33).Z(k).Zo = tName1

                                gBTKI(35).Z(k).P(0) = tII(0)
                                gBTKI(35).Z(k).P(1) = tII(1)
                                gBTKI(35).Z(k).Zo = tName2

                                'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                                If (荷重比較TSw = 3) Then
                                    If ((Math.Abs(tMM(0) - sSi1(0)) > 0.0001 Or Math.Abs(tMM(1) - sSi1(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tMM(0)) < 0.0001 And Math.Abs(tMM(1)) < 0.0001) Then
                                            gBTKI(33).Z(k).P(0) = sSi1(0)
                                            gBTKI(33).Z(k).P(1) = sSi1(1)
                                            gBTKI(33).Z(k).Zo = sSn1
                                        Else '+Ｈコマンド---------
                                            gBTKI(34).Z(k).P(0) = sSi1(0)
                                            gBTKI(34).Z(k).P(1) = sSi1(1)
                                            gBTKI(34).Z(k).Zo = sSn1
                                        End If
                                    End If
                                    If ((Math.Abs(tII(0) - sSi2(0)) > 0.0001 Or Math.Abs(tII(1) - sSi2(1)) > 0.0001)) Then
                                        '+Ｈコマンド---------
                                        If (Math.Abs(tII(0)) < 0.0001 And Math.Abs(tII(1)) < 0.0001) Then
                                            gBTKI(35).Z(k).P(0) = sSi2(0)
                                            gBTKI(35).Z(k).P(1) = sSi2(1)
                                            gBTKI(35).Z(k).Zo = sSn2
                                        Else '+Ｈコマンド---------
                                            gBTKI(36).Z(k).P(0) = sSi2(0)
                                            gBTKI(36).Z(k).P(1) = sSi2(1)
                                            gBTKI(36).Z(k).Zo = sSn2
                                        End If
                                    End If
                                End If
                                For tiN = 0 To 1
                                    tMM(tiN) = 0 : tII(tiN) = 0 : sSi1(tiN) = 0 : sSi2(tiN) = 0
                                Next
                                tName1 = "" : tName2 = "" : sSn1 = "" : sSn2 = ""
                            End If
                        Next j
                    Next k
                    'H18.12.18 ***（単独荷重比較の場合）***修正(o.k）***
                    For m = 33 To 36
                        Call TKITool(gBTKI(m), gBTKI(m), 4, i断面番号)
                    Next m

                    ' W3_View is given section number 1 here.
                    Call W3_View(Filenum, i断面番号)
                End If
            End If

        End If

        '-----------------------------------------------------------------------
        '隔壁の抜け出し
        '-----------------------------------------------------------------------
        If (Not ((Hensu寸法潮位.RNum1 = 1) And (Hensu寸法潮位.RNumA = 1))) Then
            ' The 隔壁 part runs unless both Hensu寸法潮位.RNum1 and Hensu寸法潮位.RNumA are 1. Nuke_K
            ' receives 2 as its second argument.
            PrintLine(Filenum, "$M2 隔壁の抜け出し")
            Call Nuke_K(Filenum, 2)
        End If

        ' The file is closed only here. The report data is complete only after this line.
        FileClose(Filenum)

    End Sub

End Module
