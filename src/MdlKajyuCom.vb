' Computes earth pressure, internal water pressure and combined design loads for two water levels,
' WL1 and WL2 (index 0 and 1), and returns a case code, KeiKa, that tells the caller which
' combination was used. When both cases are printed, the report labels them 安全性(断面破壊) and 使用性. The
' absolute value of Syu selects the failure type and drives every computation. Syu >= 0
' additionally writes report lines to file number PdtFNo, and a negative Syu computes silently.
' Data flows from module-wide switches and tables into local per-case arrays, then into H, d, S,
' S2, ΔS and W, and finally into U(70) to U(73). Each stage reads what the previous one filled, so
' the steps must keep their order, and U(9) must be set before the final division.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module MdlKajyuCom
	'----- 2004.08.02 -------------------------------------------------------
	'　土圧・反力・土圧－反力の計算
	'-------------------------------------------------------------------------

    Function KS(ByVal PdtFNo As Integer, ByVal HekiSw As Integer, ByVal Syu As Integer, ByVal WL1 As Double, ByVal WL2 As Double, Optional ByVal KanSw As Integer = 0) As Integer

        ' iFlag1 and iFlag2 can become 1 only for |Syu| = 2 or 5. They decide whether case 1 is
        ' printed in the earth-pressure and internal-water blocks.
        Dim iFlag1, iFlag2 As Integer
        Dim DpnPut, Keisu, KDD, KFuka As Double
        Dim seki, DpnPutKeta As String
        ' DpnPut is assigned in this function only through Set_KMKeta. It is then the second
        ' argument of every funMarume call on load values. Keisu, seki and DpnPutKeta are not read
        ' again in KS.
        Set_KMKeta(DpnPut, Keisu, seki, DpnPutKeta)

        ' KeiKa starts at 0 as a local Integer and stays 0 when |Syu| is not 1 to 5, so KS returns
        ' 0 in that case.
        Dim i, MHSK, KeiKa As Integer
        Dim WL(1), Rsz(1), L(1), Hi_End(1), Mw(1) As Double
        Dim HikitukeHago As String

        Dim Q(1), QQ(1), X(1), WXM(1), WDA(1), Lsai(1), WDB(1), K_Moment_RenYo(1) As Double
        Dim Ssum(1), S2Atu(1), Wza(1), S2sum(1), DSsum(1) As Double
        Dim HekiBuKeiJo(1), KajyuSa(1), Eki_Mhsk(1), Jo_Mhsk(1) As Double

        WL(0) = WL1
        WL(1) = WL2


        '***** 初期設定 *****
        '海側は HekiSw=0、陸側は HekiSw=1

        '主働崩壊型
        If System.Math.Abs(Syu) = 5 Then
            Hi_End(0) = 0
            Hi_End(1) = 0
            '滑動　破壊型
        ElseIf System.Math.Abs(Syu) = 4 Then
            Hi_End(0) = 0
            Hi_End(1) = 0
            '転倒　破壊型
        ElseIf System.Math.Abs(Syu) = 3 Then
            If HekiSw <> 0 Then
                ' Hmax is indexed by |HekiSw|, so a negative HekiSw reads the same entry as its
                ' positive counterpart.
                Hi_End(0) = Hi_Item(KanSw).Hmax(System.Math.Abs(HekiSw))
                Hi_End(1) = 0
            Else
                Hi_End(0) = 0
                Hi_End(1) = 0
            End If
        Else
            If 設計Sw = 0 Then
                Hi_End(0) = CHakou(0, HekiSw)
                Hi_End(1) = 0
                ' For 函Sw = 0 with HekiSw = 3, the heights are taken from column 0 and overwrite
                ' the column-3 values just assigned.
                If (函Sw = 0 AndAlso HekiSw = 3) Then
                    Hi_End(0) = CHakou(0, 0)
                    Hi_End(1) = 0
                End If
            Else
                Hi_End(0) = CHakou(0, HekiSw)
                Hi_End(1) = CHakou(1, HekiSw)
                If (函Sw = 0 AndAlso HekiSw = 3) Then
                    Hi_End(0) = CHakou(0, 0)
                    Hi_End(1) = CHakou(1, 0)
                End If
            End If

        End If

        '波圧計算式のSign
        Dim HaAtuSw As Integer
        ' HaAtuSw picks the divisor for hDist: 0 means half the height and any other value means
        ' one third. 設計Sw = 0 forces 0 whatever HDSw or HD_HSw hold.
        If 設計Sw = 0 Then
            HaAtuSw = 0 '波高/2
        ElseIf System.Math.Abs(Syu) <> 3 Then
            HaAtuSw = HDSw '波圧計算式のSign
        Else
            HaAtuSw = HD_HSw
        End If

        Dim hDist(1) As Double
        ' Example: Hi_End = 3.0 gives 1.5 when HaAtuSw = 0 and 1.0 otherwise, before funMarume; a
        ' zero height gives zero.
        For i = 0 To 1
            If (HaAtuSw = 0) Then
                hDist(i) = funMarume(Hi_End(i) / 2, 0.001, 0) '波高/2の位置 
            Else
                hDist(i) = funMarume((Hi_End(i)) / 3, 0.001, 0) '波高/3の位置
            End If
        Next i

        '波が片側切れた(4/25暫定対応)
        If Hi_End(0) < 0.0001 And Hi_End(1) < 0.0001 Then
            MHSK = 0
        Else
            MHSK = 1
        End If

        ' KFuka reads element 1 of the side tables for HekiSw 1 or 2 and element 0 otherwise. It
        ' switches to JK_Ji_側 only when waves are present and both KeiExtendSw and Jo引波Sw are 1,
        ' and it is zero whenever 係防Sw is not 1.
        If 係防Sw = 1 Then
            If HekiSw = 1 Or HekiSw = 2 Then
                KFuka = JK_Jo_側(1)
                If MHSK = 1 And (KeiExtendSw = 1 And Jo引波Sw = 1) Then
                    KFuka = JK_Ji_側(1)
                End If
            Else
                KFuka = JK_Jo_側(0)
                If MHSK = 1 And (KeiExtendSw = 1 And Jo引波Sw = 1) Then
                    KFuka = JK_Ji_側(0)
                End If
            End If
        Else
            KFuka = 0
        End If

        ' KDD uses Hi_Item(KanSw).積K for |Syu| = 3. Otherwise it uses g積Soku row 1: column 0 for
        ' HekiSw 0 or 3, and column 1 for any other HekiSw.
        If System.Math.Abs(Syu) = 3 Then
            KDD = Hi_Item(KanSw).積K
        ElseIf (HekiSw = 0 Or HekiSw = 3) Then
            KDD = g積Soku(1, 0)
        Else
            KDD = g積Soku(1, 1)
        End If

        ' The land-side surcharge switch on section 3 clears both the mooring surcharge and KDD,
        ' except for |Syu| = 3.
        If 陸側載荷重Sw = 1 And HekiSw = 3 And (System.Math.Abs(Syu) <> 3) Then
            KFuka = 0 : KDD = 0
        End If

        '波力側面図名称 begin ------->>
        If HekiSw = 0 Then
            If Get_SokuType(1) <= 1 Then
                HikitukeHago = H1Name(HekiSw)
            Else
                HikitukeHago = H1Name(HekiSw) & H3Name(0)
            End If
        ElseIf HekiSw = 1 Then : HikitukeHago = H1Name(HekiSw)
            If System.Math.Abs(Syu) = 4 Or System.Math.Abs(Syu) = 5 Then : HikitukeHago = H1Name(4) : End If
        ElseIf HekiSw = 2 Then : HikitukeHago = H1Name(HekiSw)
        ElseIf HekiSw = 3 Then
            If Get_SokuType(1) <= 1 Then
                HikitukeHago = H1Name(HekiSw)
            Else
                HikitukeHago = H1Name(HekiSw) & H3Name(1)
            End If
        End If
        If System.Math.Abs(Syu) = 3 Then : HikitukeHago = "" : End If
        '波力側面図名称 end <<-------

        Dim doatu(10) As Double
        ' For case i, doatu slot i*2 scales the earth pressure d, slot i*2+1 scales S or S2, and
        ' slot i+4 scales ΔS. So case 0 uses slots 0, 1, 4 and case 1 uses slots 2, 3, 5; slots 6
        ' to 10 stay unused.
        doatu(0) = Bo.H.Doatu2(0) : doatu(1) = Bo.H.Suiatu(0) : doatu(2) = Bo.H.Doatu2(1)
        doatu(3) = Bo.H.Suiatu(1) : doatu(4) = Bo.H.DSuiatu(0) : doatu(5) = Bo.H.DSuiatu(1)
        ' With 設計Sw = 0 or |Syu| = 3, every multiplier is 1, so the combinations become plain
        ' sums. For |Syu| = 4, both cases take the index-1 Bo.H values.
        If 設計Sw = 0 Or System.Math.Abs(Syu) = 3 Then
            doatu(0) = 1 : doatu(1) = 1 : doatu(2) = 1 : doatu(3) = 1 : doatu(4) = 1 : doatu(5) = 1
        ElseIf System.Math.Abs(Syu) = 4 Then
            doatu(0) = Bo.H.Doatu2(1) : doatu(1) = Bo.H.Suiatu(1) : doatu(2) = Bo.H.Doatu2(1)
            doatu(3) = Bo.H.Suiatu(1) : doatu(4) = Bo.H.DSuiatu(1) : doatu(5) = Bo.H.DSuiatu(1)
        End If

        ' U(9) is the height later divided into Mw. A zero U(9) makes those Double divisions give
        ' infinity or NaN rather than raising an error.
        If 幅Sw = 1 Or 幅Sw = 3 Then : U(9) = gYukoH.TateA
        Else : U(9) = gYukoH.TateB
        End If

        ' Each WL falls into exactly one of three ranges. Example with InsideWL 5.0 and Futa 2.0:
        ' WL 4.0 gives KajyuSa 0 and Eki_Mhsk 2.0. WL 6.2 gives KajyuSa 1.2 and Eki_Mhsk 0.8. WL
        ' 7.5 gives KajyuSa 2.0 and Eki_Mhsk 0. ふたSw = 2 forces the first range regardless of WL.
        For i = 0 To 1
            If WL(i) <= gWL.InsideWL Or ふたSw = 2 Then
                KajyuSa(i) = 0
                HekiBuKeiJo(i) = 0
                Eki_Mhsk(i) = Hensu寸法潮位.gAtu.Futa
                Jo_Mhsk(i) = TTJ(2)
            ElseIf WL(i) >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                KajyuSa(i) = Hensu寸法潮位.gAtu.Futa
                HekiBuKeiJo(i) = TTJ(2) - TTJ(5)
                Eki_Mhsk(i) = 0
                Jo_Mhsk(i) = 0
            ElseIf WL(i) > gWL.InsideWL And WL(i) < (gWL.InsideWL + Hensu寸法潮位.gAtu.Futa) Then
                KajyuSa(i) = WL(i) - gWL.InsideWL
                HekiBuKeiJo(i) = TTJ(2) - TTJ(5)
                Eki_Mhsk(i) = Hensu寸法潮位.gAtu.Futa - KajyuSa(i)
                Jo_Mhsk(i) = TTJ(2)
            End If
        Next i

        iFlag1 = 0
        ' The flag is raised only when the two KajyuSa values really differ, so an identical
        ' second earth-pressure case is not printed twice.
        If System.Math.Abs(Syu) = 2 Or System.Math.Abs(Syu) = 5 Then
            '転倒・主働崩壊型の場合は、Keyを１とする。
            If System.Math.Abs(KajyuSa(0) - KajyuSa(1)) > 0.00001 Then
                iFlag1 = 1
            End If
        End If

        iFlag2 = 0
        If System.Math.Abs(Syu) = 2 Or System.Math.Abs(Syu) = 5 Then
            If System.Math.Abs(WL(0) - WL(1)) > 0.00001 Then
                '２函の内部水圧が異なっていた場合は、Keyを１とする。
                iFlag2 = 1
            End If
        End If

        '堤内からの土圧
        If System.Math.Abs(Syu) = 3 Then
            If KanSw = 0 Then
                If SlitSw = 0 Then
                    Rsz(0) = RSzA(0)
                Else
                    Rsz(0) = RSzA(1)
                End If
            Else
                Rsz(0) = RSz1(0)
            End If
        ElseIf System.Math.Abs(Syu) = 5 Then
            If HekiSw = 0 Or HekiSw = 3 Then
                Rsz(0) = System.Math.Max(RSz1(0), RSz1(RNum1 - 1))
            Else
                Rsz(0) = System.Math.Max(RSzA(0), RSzA(RNumA - 1))
            End If
        Else
            If HekiSw = 0 Then
                Rsz(0) = RSz1(0)
            ElseIf HekiSw = 3 Then
                Rsz(0) = RSz1(RNum1 - 1)
            ElseIf HekiSw = 1 Then
                If SlitSw = 0 Then
                    Rsz(0) = RSzA(0)
                Else
                    Rsz(0) = RSzA(1)
                End If
            ElseIf HekiSw = 2 Then
                Rsz(0) = RSzA(RNumA - 1)
            End If
        End If

        ' The two parts of the height add up to TateA before funMarume. Example: TateA 10.0 and
        ' Rsz(0) 3.0 give Rsz(1) 7.0, while Rsz(0) 12.0 is cut to 10.0 and leaves Rsz(1) 0.
        If Rsz(0) > gYukoH.TateA Then Rsz(0) = gYukoH.TateA
        Rsz(1) = funMarume(gYukoH.TateA - Rsz(0), 0.001, 0)

        '第１函の水粒子速度が最大となる時、第２函の内部水位(2004.10.05)
        For i = 0 To 1
            ' WDA is positive when WL(i) lies below InsideWL. Example: InsideWL 5.0, WL 3.0 and
            ' TateA 10.0 give WDA 2.0 and WDB 8.0.
            WDA(i) = funMarume(gWL.InsideWL - WL(i), 0.001, 0) '内部水位と壁体下端との距離
        Next i

        For i = 0 To 1
            WDB(i) = funMarume(gYukoH.TateA - WDA(i), 0.001, 0) '内部水位と壁体天端との距離
        Next i

        ' With waves present, QQ adds hDist to the depth and is capped at TateA. Example: WDA 2.0
        ' and hDist 1.5 give QQ 3.5, and then X = 10.0 − 3.5 = 6.5.
        For i = 0 To 1
            If MHSK = 0 Then
                QQ(i) = WDA(i)
            Else
                If gWL.InsideWL - WL(i) + hDist(i) > gYukoH.TateA Then
                    QQ(i) = gYukoH.TateA
                Else
                    QQ(i) = funMarume(gWL.InsideWL - WL(i) + hDist(i), 0.001, 0)
                End If
            End If
        Next i

        For i = 0 To 1
            X(i) = funMarume(gYukoH.TateA - QQ(i), 0.001, 0)
        Next i

        For i = 0 To 1
            WXM(i) = funMarume(QQ(i) - WDA(i), DpnPut, 0) '第２函最下端より第１函第１函等流速時の内部水位までの長さ
        Next i

        For i = 0 To 1
            L(i) = X(i)
        Next i

        ' Each report block starts with a "$0" line naming a .pfm entry, followed by lines holding
        ' a two-digit key and a value.
        If Syu >= 0 Then
            '常運転、地震時の設計条件
            If 設計Sw <> 1 Or Math.Abs(Syu) = 3 Then
                PrintLine(PdtFNo, "$N3 " & HikitukeHago)
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00     " & HikitukeHago)
            End If
        End If
        '壁体換算計算時の基礎データをセット----------------------------------
        '常時
        For i = 0 To 1
            ' The pressure loops below interpolate at these elevations, so H must be filled first.
            ' Dc lies Rsz(0) below InsideWL, S2 lies QQ(i) below it, and Btm is gKKatan plus half
            ' of gAtu.Tei.
            H(i).Top = gWL.InsideWL
            H(i).XWL = WL(i)
            H(i).Dc = funMarume(gWL.InsideWL - Rsz(0), 0.001, 0)
            H(i).S2 = funMarume(gWL.InsideWL - QQ(i), 0.001, 0)
            H(i).Btm = funMarume(gKKatan + gAtu.Tei * 0.5, 0.001, 0) 'Btmをケーソン底面にセット
            '第２函計算時でカット不要の時、あるいは、
            '大底版自重考慮なしの時
            If NukeL2Sw = 0 Then
                H(i).L2 = H(i).Btm
            Else
                H(i).L2 = funMarume(H(i).Btm + NukeK.L2 / 2, 0.001, 0) 'Btm+1/2L2をセット
                '波圧分布上端でカット有りの時
                If H(i).Top < H(i).L2 Then H(i).L2 = H(i).Top
            End If
        Next i

        '土圧p計算
        For i = 0 To 1
            ' Top sums KFuka, KDD and the two weighted terms from the range loop, all scaled by
            ' NDK. Dc adds Rsz(0)·TTJ(4)·NDK to Top. Btm copies Dc, so the pressure stays constant
            ' over Rsz(1).
            d(i).Top = funMarume((KFuka + KDD + KajyuSa(i) * HekiBuKeiJo(i) + Eki_Mhsk(i) * Jo_Mhsk(i)) * NDK, DpnPut, 0)
            d(i).Dc = (funMarume(d(i).Top + Rsz(0) * TTJ(4) * NDK, DpnPut, 0))
            d(i).Btm = d(i).Dc
            ' In every HireiHaibun call the parenthesised arguments are passed as expressions, so
            ' only the third argument can receive a value. When the target elevation lies above
            ' Top, neither branch runs and KS does not assign that field.
            If H(i).Top >= H(i).XWL And H(i).XWL > H(i).Dc Then
                HireiHaibun((d(i).Top), (d(i).Dc), d(i).XWL, (H(i).Top), (H(i).Dc), (H(i).XWL))
            ElseIf H(i).Dc >= H(i).XWL Then
                d(i).XWL = d(i).Dc
            End If
            If H(i).Top >= H(i).S2 And H(i).S2 > H(i).Dc Then
                HireiHaibun((d(i).Top), (d(i).Dc), d(i).S2, (H(i).Top), (H(i).Dc), (H(i).S2))
            ElseIf H(i).Dc >= H(i).S2 Then
                d(i).S2 = d(i).Dc
            End If
            If H(i).Top >= H(i).L2 And H(i).L2 > H(i).Dc Then
                HireiHaibun((d(i).Top), (d(i).Dc), d(i).L2, (H(i).Top), (H(i).Dc), (H(i).L2))
            ElseIf H(i).Dc >= H(i).L2 Then
                d(i).L2 = d(i).Dc
            End If

            ' Q is the diagram area: a trapezoid over Rsz(0) plus a rectangle over Rsz(1).
            ' Example: Top 10, Dc 40, Rsz(0) 3 and Rsz(1) 7 give 0.5·50·3 + 40·7 = 355.
            Q(i) = funMarume(0.5 * (d(i).Top + d(i).Dc) * Rsz(0) + d(i).Dc * Rsz(1), DpnPut, 0)
        Next i

        '外水圧力S計算
        For i = 0 To 1
            S(i).Top = 0
            ' A WL above InsideWL makes this value negative. The diagram points are clipped to 0,
            ' but Lsai uses the unclipped value, and only Ssum is clipped afterwards.
            K_Moment_RenYo(i) = funMarume(WDA(i) * TTJ(5), DpnPut, 0)
            If K_Moment_RenYo(i) > 0 Then
                S(i).XWL = K_Moment_RenYo(i)
            Else
                S(i).XWL = 0
            End If
            S(i).S2 = S(i).XWL
            S(i).Btm = (S(i).XWL)
            ' S is 0 at Top and reaches its full value at XWL. Dc and L2 are interpolated only
            ' between those two points and take the full value at or below XWL.
            If H(i).Top >= H(i).Dc And H(i).Dc > H(i).XWL Then
                HireiHaibun((S(i).Top), (S(i).XWL), S(i).Dc, (H(i).Top), (H(i).XWL), (H(i).Dc))
            ElseIf H(i).XWL >= H(i).Dc Then
                S(i).Dc = S(i).XWL
            End If
            If H(i).Top >= H(i).L2 And H(i).L2 > H(i).XWL Then
                HireiHaibun((S(i).Top), (S(i).XWL), S(i).L2, (H(i).Top), (H(i).XWL), (H(i).L2))
            ElseIf H(i).XWL >= H(i).L2 Then
                S(i).L2 = S(i).XWL
            End If

            ' Lsai is a triangle over |WDA| plus a rectangle over WDB. Example: 20, 2 and 8 give
            ' 0.5·20·2 + 20·8 = 180.
            Lsai(i) = funMarume(0.5 * K_Moment_RenYo(i) * System.Math.Abs(WDA(i)) + K_Moment_RenYo(i) * WDB(i), DpnPut, 0)
            If Lsai(i) > 0 Then
                Ssum(i) = Lsai(i)
            Else
                Ssum(i) = 0
            End If
        Next i

        ' S2 repeats the S construction with QQ and X in place of WDA and WDB, so it includes the
        ' hDist offset. Its XWL point is interpolated with no range check, unlike the other
        ' points.
        For i = 0 To 1
            S2(i).Top = 0
            S2Atu(i) = funMarume(QQ(i) * TTJ(5), DpnPut, 0)
            If S2Atu(i) > 0 Then
                S2(i).S2 = (S2Atu(i))
            Else
                S2(i).S2 = 0
            End If
            HireiHaibun((S2(i).Top), (S2(i).S2), S2(i).XWL, (H(i).Top), (H(i).S2), (H(i).XWL))
            If H(i).Top >= H(i).Dc And H(i).Dc > H(i).S2 Then
                HireiHaibun((S2(i).Top), (S2(i).S2), S2(i).Dc, (H(i).Top), (H(i).S2), (H(i).Dc))
            ElseIf H(i).S2 >= H(i).Dc Then
                S2(i).Dc = S2(i).S2
            End If
            S2(i).Btm = S2(i).S2
            If H(i).Top >= H(i).L2 And H(i).L2 > H(i).S2 Then
                HireiHaibun((S2(i).Top), (S2(i).S2), S2(i).L2, (H(i).Top), (H(i).S2), (H(i).L2))
            ElseIf H(i).S2 >= H(i).L2 Then
                S2(i).L2 = S2(i).S2
            End If

            ' Example: QQ 3.5, TTJ(5) 10 and X 6.5 give S2Atu 35 and Wza 61.25 + 227.5 = 288.75.
            Wza(i) = funMarume(0.5 * S2Atu(i) * System.Math.Abs(QQ(i)) + S2Atu(i) * X(i), DpnPut, 0)
            If Wza(i) > 0 Then
                S2sum(i) = (Wza(i))
            Else
                S2sum(i) = 0
            End If
        Next i

        '水粒子速度による外水圧差ΔS
        For i = 0 To 1
            ΔS(i).Top = 0
            ΔS(i).XWL = 0
            ΔS(i).S2 = funMarume(S2(i).S2 - S(i).S2, DpnPut, 0)
            ΔS(i).Dc = funMarume(S2(i).Dc - S(i).Dc, DpnPut, 0)
            ΔS(i).Btm = ΔS(i).S2
            ΔS(i).L2 = funMarume(S2(i).L2 - S(i).L2, DpnPut, 0)
            ' ΔS is the pointwise difference S2 − S, with Top and XWL fixed at 0. DSsum is the
            ' difference of the already clipped areas. Neither is clipped, so both can be
            ' negative.
            DSsum(i) = funMarume(S2sum(i) - Ssum(i), DpnPut, 0)
        Next i

        '安定計算（内部水圧影響、第１函スリット部使用性）
        '西暦2000.10.3

        If System.Math.Abs(Syu) = 1 Or System.Math.Abs(Syu) = 3 Or System.Math.Abs(Syu) = 4 Then
            '第1函スリット部の設計の場合
            If MHSK = 0 Then
                ' KeiKa is even only when waves are present and |Syu| is 1 to 4. It decides which
                ' water pressure enters the combination and which blocks are printed.
                KeiKa = 1
            Else
                KeiKa = 2
            End If
        ElseIf System.Math.Abs(Syu) = 2 Then
            If MHSK = 0 Then
                KeiKa = 3
            Else
                KeiKa = 4
            End If
        ElseIf System.Math.Abs(Syu) = 5 Then
            KeiKa = 3
        End If

        '土圧結果印刷(１函目)
        If Syu >= 0 Then

            For i = 0 To 1
                ' And binds tighter than Or, so this reads i = 0 Or (i = 1 And iFlag1 = 1). Case 0
                ' always prints, and case 1 only with the flag set; the later loops follow the
                ' same pattern.
                If i = 0 Or i = 1 And iFlag1 = 1 Then
                    If i = 0 Then
                        PrintLine(PdtFNo, "$0  D01.pfm")
                        PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
                    End If
                    If (iFlag1 = 1) Then
                        PrintLine(PdtFNo, "$0  DS02.pfm")
                        If (i = 0) Then
                            PrintLine(PdtFNo, "00  安全性(断面破壊)")
                        Else
                            PrintLine(PdtFNo, "00  使用性")
                        End If
                    End If

                    ' These are the same three ranges as the KajyuSa loop, so the chosen entry
                    ' matches the branch that produced the printed weights.
                    If WL(i) <= gWL.InsideWL Or ふたSw = 2 Then
                        PrintLine(PdtFNo, "$0  D2.pfm")
                    ElseIf WL(i) >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                        PrintLine(PdtFNo, "$0  D1.pfm")
                    ElseIf WL(i) > gWL.InsideWL And WL(i) < (gWL.InsideWL + Hensu寸法潮位.gAtu.Futa) Then
                        PrintLine(PdtFNo, "$0  D3.pfm")
                    End If
                    PrintLine(PdtFNo, "90  " & Format_DP(7, KetaKSw, KFuka))
                    PrintLine(PdtFNo, "91  " & Format_DP(7, KetaKSw, KDD))
                    '土圧結果
                    PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
                    PrintLine(PdtFNo, "01  " & Format_DP(5, 3, KajyuSa(i)))
                    PrintLine(PdtFNo, "02  " & Format_DP(6, 2, HekiBuKeiJo(i)))
                    PrintLine(PdtFNo, "60  " & Format_DP(5, 3, Eki_Mhsk(i)))
                    PrintLine(PdtFNo, "61  " & Format_DP(6, 2, Jo_Mhsk(i)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, d(i).Top))
                    PrintLine(PdtFNo, "04  " & Format_DP(6, 3, Rsz(0)))
                    PrintLine(PdtFNo, "05  " & Format_DP(6, 2, TTJ(4)))
                    PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, d(i).Dc))
                    PrintLine(PdtFNo, "11  " & Format_DP(7, 3, Rsz(1)))
                    PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, Q(i)))
                End If
            Next i
        End If

        '外水圧印刷
        If Syu >= 0 Then

            ' KeiKa 1 and 3 print only S and KeiKa 2 prints only S'. KeiKa 4 prints both, each for
            ' both cases.
            If KeiKa <> 2 Then
                For i = 0 To 1
                    If i = 0 Or i = 1 And iFlag2 = 1 Then
                        If i = 0 Then
                            PrintLine(PdtFNo, "$0  S01.pfm")
                            PrintLine(PdtFNo, "00  内部水圧")
                            PrintLine(PdtFNo, "01  壁前面とケーソン内部水位との水位差を求める")
                        End If
                        If iFlag2 = 1 Then
                            PrintLine(PdtFNo, "$0  DS02.pfm")
                            If (i = 0) Then
                                PrintLine(PdtFNo, "00  安全性(断面破壊)")
                            Else
                                PrintLine(PdtFNo, "00  使用性")
                            End If
                        End If
                        PrintLine(PdtFNo, "$0  S1.pfm")
                        PrintLine(PdtFNo, "70  S")
                        PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, K_Moment_RenYo(i)))
                        PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, K_Moment_RenYo(i)))
                        PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, WDA(i)))
                        PrintLine(PdtFNo, "60  " & Format_DP(8, 3, System.Math.Abs(WDA(i))))
                        PrintLine(PdtFNo, "14  " & Format_DP(8, 3, WDB(i)))
                        PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, Lsai(i)))
                        PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
                        PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, WDA(i)))
                        ' The bottom and total lines are added only when the pressure is below
                        ' 0.001, including negative values.
                        If K_Moment_RenYo(i) < 0.001 Then
                            PrintLine(PdtFNo, "$0  S3.pfm")
                            PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S(i).Btm))
                            PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, Ssum(i)))
                        End If
                    End If
                Next i
            End If
        End If

        If Syu >= 0 Then


            If KeiKa = 2 Or KeiKa = 4 Then

                For i = 0 To 1
                    If i = 0 Or i = 1 And KeiKa = 4 Then
                        If i = 0 Then
                            PrintLine(PdtFNo, "$0  S01.pfm")
                            If System.Math.Abs(Syu) = 1 Then
                                PrintLine(PdtFNo, "00  内部水圧")
                            Else
                                PrintLine(PdtFNo, "00  " & Mj波の谷M & "内部水圧")
                            End If
                            If HaAtuSw = 0 Then
                                PrintLine(PdtFNo, "01  壁前面(潮位－H1/3×0.5)とケーソン内水位との水位差を求める")
                            Else
                                PrintLine(PdtFNo, "01  壁前面(潮位－Hmax/3)とケーソン内水位との水位差を求める")
                            End If
                        End If

                        If KeiKa = 4 Then
                            PrintLine(PdtFNo, "$0  DS02.pfm")
                            If i = 0 Then
                                PrintLine(PdtFNo, "00  安全性(断面破壊)")
                            Else
                                PrintLine(PdtFNo, "00  使用性")
                            End If
                        End If

                        ' S1.pfm is chosen when the unclipped depth reaches below the elevation
                        ' gKKatan + Tei/2, the same point H(i).Btm uses; otherwise S2.pfm is
                        ' chosen.
                        If gWL.InsideWL - WL(i) + hDist(i) > gWL.InsideWL - (Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) Then
                            PrintLine(PdtFNo, "$0  S1.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  S2.pfm")
                        End If

                        PrintLine(PdtFNo, "70  S'")
                        PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, S2Atu(i)))
                        PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, S2Atu(i)))
                        PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, QQ(i)))
                        PrintLine(PdtFNo, "60  " & Format_DP(8, 3, System.Math.Abs(QQ(i))))
                        PrintLine(PdtFNo, "14  " & Format_DP(8, 3, X(i)))
                        PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, Wza(i)))
                        PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
                        PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, WDA(i)))
                        PrintLine(PdtFNo, "30  " & Format_DP(6, 3, Hi_End(i)))
                        ' The printed divisor matches the one hDist was computed with.
                        If HaAtuSw = 0 Then
                            PrintLine(PdtFNo, "80   2 ")
                        Else
                            PrintLine(PdtFNo, "80   3 ")
                        End If
                        PrintLine(PdtFNo, "90  " & Format_DP(6, 3, hDist(i))) '波高/2 or 波高/3

                        If S2Atu(i) < 0.001 Then
                            PrintLine(PdtFNo, "$0  S3.pfm")
                            PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S2(i).Btm))
                            PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, S2sum(i)))
                        End If
                    End If
                Next i
            End If
        End If

        '固有周期を考慮する波圧1(第1函スリット部）
        '西暦2000.10.3
        If Syu >= 0 Then
            ' The ΔS block appears only for KeiKa 4, and it always prints both cases.
            If KeiKa = 4 Then

                For i = 0 To 1
                    If i = 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "$0  S01.pfm")
                        PrintLine(PdtFNo, "00  内部水圧変動分")
                    End If
                    PrintLine(PdtFNo, "$0  DS02.pfm")
                    If i = 0 Then
                        PrintLine(PdtFNo, "00  安全性(断面破壊)")
                    Else
                        PrintLine(PdtFNo, "00  使用性")
                    End If
                    PrintLine(PdtFNo, "$0  ΔS.pfm")
                    PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S(i).Btm))
                    PrintLine(PdtFNo, "70  " & Format_DP(8, KetaKSw, S2(i).Btm))
                    PrintLine(PdtFNo, "63  " & Format_DP(8, KetaKSw, S2sum(i)))
                    PrintLine(PdtFNo, "64  " & Format_DP(8, KetaKSw, ΔS(i).Btm))
                    PrintLine(PdtFNo, "65  " & Format_DP(8, KetaKSw, DSsum(i)))
                    PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, Ssum(i)))
                Next i
            End If
        End If


        '----- 2004.05.25 -----------------------------------------------------------
        For i = 0 To 1
            ' Case 1 is combined only for |Syu| 2 or 5. Otherwise Mw(1), W(1) and U(72), U(73) are
            ' not written here, except by the clamp at the end.
            If i = 0 Or i = 1 And (System.Math.Abs(Syu) = 2 Or System.Math.Abs(Syu) = 5) Then
                ' KeiKa 1 and 3 combine d with S and KeiKa 2 combines d with S'. Any other code,
                ' meaning 4 or 0, adds ΔS weighted by doatu(i + 4). Mw uses the diagram areas,
                ' while W applies the same weights point by point.
                If KeiKa = 1 Or KeiKa = 3 Then
                    '壁体換算時の壁底面位置でのモーメント
                    Mw(i) = funMarume(doatu(i * 2) * Q(i) + doatu(i * 2 + 1) * Ssum(i), DpnPut, 0)

                    W(i).Top = funMarume((d(i).Top * doatu(i * 2) + S(i).Top * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).XWL = funMarume((d(i).XWL * doatu(i * 2) + S(i).XWL * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).Dc = funMarume((d(i).Dc * doatu(i * 2) + S(i).Dc * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).S2 = funMarume((d(i).S2 * doatu(i * 2) + S(i).S2 * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).L2 = funMarume((d(i).L2 * doatu(i * 2) + S(i).L2 * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).Btm = funMarume((d(i).Btm * doatu(i * 2) + S(i).Btm * doatu(i * 2 + 1)), DpnPut, 0)
                ElseIf KeiKa = 2 Then
                    '壁体換算時の壁底面位置でのモーメント
                    Mw(i) = funMarume(doatu(i * 2) * Q(i) + doatu(i * 2 + 1) * S2sum(i), DpnPut, 0)

                    W(i).Top = funMarume((d(i).Top * doatu(i * 2) + S2(0).Top * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).XWL = funMarume((d(i).XWL * doatu(i * 2) + S2(0).XWL * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).Dc = funMarume((d(i).Dc * doatu(i * 2) + S2(0).Dc * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).S2 = funMarume((d(i).S2 * doatu(i * 2) + S2(0).S2 * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).L2 = funMarume((d(i).L2 * doatu(i * 2) + S2(0).L2 * doatu(i * 2 + 1)), DpnPut, 0)
                    W(i).Btm = funMarume((d(i).Btm * doatu(i * 2) + S2(0).Btm * doatu(i * 2 + 1)), DpnPut, 0)
                Else
                    '壁体換算時の壁底面位置でのモーメント
                    Mw(i) = funMarume((doatu(i * 2) * Q(i) + doatu(i * 2 + 1) * Ssum(i) + doatu(i + 4) * DSsum(i)), DpnPut, 0)

                    W(i).Top = funMarume((d(i).Top * doatu(i * 2) + S(i).Top * doatu(i * 2 + 1) + ΔS(i).Top * doatu(i + 4)), DpnPut, 0)
                    W(i).XWL = funMarume((d(i).XWL * doatu(i * 2) + S(i).XWL * doatu(i * 2 + 1) + ΔS(i).XWL * doatu(i + 4)), DpnPut, 0)
                    W(i).Dc = funMarume((d(i).Dc * doatu(i * 2) + S(i).Dc * doatu(i * 2 + 1) + ΔS(i).Dc * doatu(i + 4)), DpnPut, 0)
                    W(i).S2 = funMarume((d(i).S2 * doatu(i * 2) + S(i).S2 * doatu(i * 2 + 1) + ΔS(i).S2 * doatu(i + 4)), DpnPut, 0)
                    W(i).L2 = funMarume((d(i).L2 * doatu(i * 2) + S(i).L2 * doatu(i * 2 + 1) + ΔS(i).L2 * doatu(i + 4)), DpnPut, 0)
                    W(i).Btm = funMarume((d(i).Btm * doatu(i * 2) + S(i).Btm * doatu(i * 2 + 1)) + ΔS(i).Btm * doatu(i + 4), DpnPut, 0)
                End If

                ' For 壁換算Sw 1 or 3 the two U entries are equal at Mw/U(9). For 壁換算Sw 2 the bottom
                ' value is kept, and the top entry is chosen so the pair still averages Mw/U(9).
                ' Example: Mw 60, U(9) 10 and bottom 8 give 2·60/10 − 8 = 4. Any other 壁換算Sw
                ' leaves U unchanged.
                If (壁換算Sw = 1 Or 壁換算Sw = 3) Then
                    U(i * 2 + 70) = funMarume(Mw(i) / U(9), DpnPut, 0)
                    U(i * 2 + 71) = U(i * 2 + 70)
                ElseIf (壁換算Sw = 2) Then
                    If KeiKa = 1 Or KeiKa = 3 Then
                        U(i * 2 + 71) = funMarume(d(i).Btm * doatu(i * 2) + S(i).Btm * doatu(i * 2 + 1), DpnPut, 0)
                        U(i * 2 + 70) = funMarume(2 * Mw(i) / U(9) - U(i * 2 + 71), DpnPut, 0)
                    ElseIf KeiKa = 2 Then
                        U(i * 2 + 71) = funMarume(d(i).Btm * doatu(i * 2) + S2(i).Btm * doatu(i * 2 + 1), DpnPut, 0)
                        U(i * 2 + 70) = funMarume(2 * Mw(i) / U(9) - U(i * 2 + 71), DpnPut, 0)
                    Else
                        U(i * 2 + 71) = funMarume(d(i).Btm * doatu(i * 2) + S(i).Btm * doatu(i * 2 + 1) + ΔS(i).Btm * doatu(i + 4), DpnPut, 0)
                        U(i * 2 + 70) = funMarume(2 * Mw(i) / U(9) - U(i * 2 + 71), DpnPut, 0)
                    End If
                End If


            End If
        Next i

        '----- 2004.04.28 ----------------------------------------------------------------------
        If Syu >= 0 Then

            'ある函の換算後モーメントより連動波力＋スリット越流波力(=換算後-静止波力)
            PrintLine(PdtFNo, "$0  L4.pfm")
            PrintLine(PdtFNo, "01         設計荷重")
            PrintLine(PdtFNo, "02          合計荷重と荷重面積が等しくなるような等分布荷重及び三角形分布荷重に")
            PrintLine(PdtFNo, "03          換算して設計荷重とする")

            For i = 0 To 1
                ' Uses the same case test as the combination loop, so only cases that received Mw
                ' are printed.
                If i = 0 Or i = 1 And (System.Math.Abs(Syu) = 2 Or System.Math.Abs(Syu) = 5) Then

                    PrintLine(PdtFNo, "$0  L1.pfm")

                    If System.Math.Abs(Syu) = 2 Or System.Math.Abs(Syu) = 5 Then
                        PrintLine(PdtFNo, "$0  DS02.pfm")
                        If i = 0 Then
                            PrintLine(PdtFNo, "00  安全性(断面破壊)")
                        Else
                            PrintLine(PdtFNo, "00  使用性")
                        End If
                    End If
                    ' |Syu| = 1 uses the K1 entries. Other types use G1, or G2 when KeiKa is 4.
                    If System.Math.Abs(Syu) = 1 Then
                        PrintLine(PdtFNo, "$0  側設K1.pfm")
                    Else
                        If KeiKa <> 4 Then
                            PrintLine(PdtFNo, "$0  側設G1.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  側設G2.pfm")
                        End If
                    End If
                    PrintLine(PdtFNo, "04  ΔS")
                    ' Format$ with "0.0" prints each multiplier to one decimal place.
                    PrintLine(PdtFNo, "01  " & Format$(doatu(i * 2), "0.0"))
                    PrintLine(PdtFNo, "02  " & Format$(doatu(i * 2 + 1), "0.0"))
                    PrintLine(PdtFNo, "03  " & Format$(doatu(i + 4), "0.0"))
                    PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, Mw(i)))
                    If (壁換算Sw = 1 Or 壁換算Sw = 3) Then
                        '壁換算する場合
                        PrintLine(PdtFNo, "$0  側設等.pfm")
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Mw(i)))
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(i * 2 + 70)))
                        PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                    ElseIf (壁換算Sw = 2) Then
                        ' The bottom value is printed with S for KeiKa 1 and 3, with S' for KeiKa
                        ' 2, and with S plus ΔS otherwise, matching the terms used for U(71+2i).
                        If (KeiKa = 1) Or (KeiKa = 3) Then
                            If (System.Math.Abs(Syu) = 1) Then
                                PrintLine(PdtFNo, "$0  側設台K1.pfm")
                            Else
                                PrintLine(PdtFNo, "$0  側設台G1.pfm")
                            End If
                            PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Mw(i)))
                            PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(i * 2 + 70)))
                            PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, d(i).Btm))
                            PrintLine(PdtFNo, "01  " & Format$(doatu(i * 2), "0.0"))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, S(i).Btm))
                            PrintLine(PdtFNo, "03  " & Format$(doatu(i * 2 + 1), "0.0"))
                            PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, U(i * 2 + 71)))
                        ElseIf (KeiKa = 2) Then
                            If (System.Math.Abs(Syu) = 1) Then
                                PrintLine(PdtFNo, "$0  側設台K1.pfm")
                            Else
                                PrintLine(PdtFNo, "$0  側設台G1.pfm")
                            End If
                            PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Mw(i)))
                            PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(i * 2 + 70)))
                            PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, d(i).Btm))
                            PrintLine(PdtFNo, "01  " & Format$(doatu(i * 2), "0.0"))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, S2(i).Btm))
                            PrintLine(PdtFNo, "03  " & Format$(doatu(i * 2 + 1), "0.0"))
                            PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, U(i * 2 + 71)))
                        Else
                            PrintLine(PdtFNo, "$0  側設台G2.pfm")
                            PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Mw(i)))
                            PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(i * 2 + 70)))
                            PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, d(i).Btm))
                            PrintLine(PdtFNo, "01  " & Format$(doatu(i * 2), "0.0"))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, S(i).Btm))
                            PrintLine(PdtFNo, "03  " & Format$(doatu(i * 2 + 1), "0.0"))
                            PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, ΔS(i).Btm))
                            PrintLine(PdtFNo, "05  " & Format$(doatu(i + 4), "0.0"))
                            PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, U(i * 2 + 71)))
                        End If

                        ' A top value below 0.001, including a negative result of the subtraction,
                        ' adds a line printing zero; this matches the clamp applied next.
                        If U(i * 2 + 70) < 0.001 Then
                            PrintLine(PdtFNo, "$0  側設台-.pfm")
                            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, Val("0")))
                        End If
                    End If
                End If
                ' This zeroing runs after the report lines are written inside the Syu >=
                ' 0 block. With negative Syu, the same zeroing runs in the Else branch below.
                If (U(i * 2 + 70) < 0.0001) Then U(i * 2 + 70) = 0
            Next i
        Else
            For i = 0 To 1
                ' The clamp touches U(70) and U(72) regardless of which cases were computed, and
                ' sets any value below 0.0001, negative ones included, to zero.
                If (U(i * 2 + 70) < 0.0001) Then U(i * 2 + 70) = 0
            Next i
        End If

        '----- 2004.04.28 ----------------------------------------------------------
        KS = KeiKa

    End Function
End Module
