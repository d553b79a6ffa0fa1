' Computes side-wall load values for the load module and writes them out as a design-load summary.
' Pressures are interpolated at the ends of each segment, a depth is located among the segment
' boundaries, a representative value is chosen between a pressure and an acceleration value, and a
' water level is split in proportion to two loads. Rounding comes from the places that Set_KMKeta
' returns to each caller and that funMarume applies. SSM reads the module-level SSK tables, and
' for index 2 of SSK(3) it also overwrites them, so it must run after those tables are filled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module MdlKajyuCom

    ''' <summary>
    ''' Fills TW.Z(i).P(0) and P(1), the pressure at the start and end length of each segment, by
    ''' linear interpolation. The pressure is P at length Zen and P2 at length Kou. Before that, the
    ''' first and last segments may have their lengths adjusted. TW is ByRef, so the caller's record
    ''' is changed in place. No value is assigned to the function result.
    ''' </summary>
    Public Function Get_U(ByVal P As Double, ByVal Zen As Double, ByVal Kou As Double, ByRef TW As HensuC.TKIBody, ByVal KanSw As Integer, ByVal P2 As Double) 'MIDAS
        Dim i As Integer
        Dim nMax As Integer

        Dim KSM As Double
        Dim KSM2 As Double
        Dim KetaKSM As String
        Dim KetaKSM2 As String
        ' KSM is the rounding setting passed to funMarume below. The other three outputs are not
        ' used here.
        Call Set_KMKeta(KSM, KSM2, KetaKSM, KetaKSM2)

        ' Segments run from 0 to nMax+1, so TW.Z must have at least nMax+2 entries.
        nMax = Get_NMax(KanSw)
        '底端（底面）
        If gAtu.Futype(KanSw, 0) = 1 And YoSw = 0 Then      'イレギュラー
            TW.Z(0).L(0) = gAtu.FuHaba(KanSw, 0)
            TW.Z(0).L(1) = TW.Z(1).L(0)
        End If
        ' Here Futype is combined with a Boolean by bitwise And under Option Strict Off. The
        ' branch therefore runs for any nonzero end type when YoSw is 0. The last segment then
        ' starts where segment nMax ends and stops FuHaba short of the full length g底全.
        If gAtu.Futype(KanSw, 1) And YoSw = 0 Then      '底端用
            TW.Z(nMax + 1).L(0) = TW.Z(nMax).L(1)
            TW.Z(nMax + 1).L(1) = funMarume(g底全(KanSw) - gAtu.FuHaba(KanSw, 1))
        End If
        For i = 0 To nMax + 1
            ' The value is P2 plus the share of (P-P2) left at L. For example, with P=10, P2=4,
            ' Zen=0, Kou=2 and L=0.5, this gives 6 - 6*0.25 = 4.5, so the pressure is 8.5. Only
            ' the interpolated difference is rounded, not P2.
            TW.Z(i).P(0) = P2 + funMarume((P - P2) - (P - P2) * ((TW.Z(i).L(0) - Zen) / (Kou - Zen)), KSM, 0)
            TW.Z(i).P(1) = P2 + funMarume((P - P2) - (P - P2) * ((TW.Z(i).L(1) - Zen) / (Kou - Zen)), KSM, 0)
        Next i
    End Function

    ''' <summary>
    ''' Finds which segment strictly contains depth P, using gZ3 boundaries when KanSw is 0 and gB3
    ''' otherwise. It returns the segment index, or -1 when P lies on a boundary within 0.0001.
    ''' </summary>
    Public Function GetSitu(ByVal P As Double, ByVal Sw As Integer, ByVal KanSw As Integer) As Object
        'Sw=1 -->　P（地下水位　－＞ P=g底全(KanSw)-P
        'Return ; -1 面深さなし  ０<=セット
        Dim i As Integer
        Dim nMax As Integer

        ' With Sw=1, P is measured from the other end, so it is converted into the same origin as
        ' the boundary tables.
        If Sw = 1 Then P = g底全(KanSw) - P
        P = funMarume(P)
        nMax = Get_NMax(KanSw)

        If KanSw = 0 Then
            'egTateGS
            For i = 0 To nMax + 1
                ' Both boundaries of segment i are tested before the containment test, so a
                ' boundary hit returns -1 no matter which side it is on. For example, with gZ3 =
                ' 0, 1.5, 3 and P = 1.5, the result is -1 at i=0; with P = 2, the result is 1. The
                ' loop reads entries up to nMax+2.
                If Math.Abs(gZ3(i) - P) < 0.0001 Then
                    GetSitu = -1
                    Exit Function
                ElseIf Math.Abs(gZ3(i + 1) - P) < 0.0001 Then
                    GetSitu = -1
                    Exit Function
                ElseIf (gZ3(i) < P) And (P < gZ3(i + 1)) Then
                    GetSitu = i
                    Exit Function
                End If
            Next i
        Else
            'egYoko
            For i = 0 To nMax + 1
                If Math.Abs(gB3(i) - P) < 0.0001 Then
                    GetSitu = -1
                    Exit Function
                ElseIf Math.Abs(gB3(i + 1) - P) < 0.0001 Then
                    GetSitu = -1
                    Exit Function
                ElseIf (gB3(i) < P) And (P < gB3(i + 1)) Then
                    GetSitu = i
                    Exit Function
                End If
            Next i
        End If
        ' Reached when no segment contains P, for example when P is outside the outermost
        ' boundaries. The result is then the same as for segment 0.
        GetSitu = 0
    End Function

    ''' <summary>
    ''' Selects a representative value XXX from the pressure and the acceleration Ai, and sets HH4
    ''' when one side is derived from Ai. LD, SS1, SS2 and SS3 are ByVal, so the changes made to
    ''' them here stay local. Only HH4 and XXX reach the caller. The code returns only 0 or 1.
    ''' </summary>
    Public Function SanKen_Henkan(ByVal MG As Double, ByVal HD As Double, ByVal Ai As Double, ByVal HH1 As Double, ByVal HH2 As Double, ByVal HH3 As Double, ByVal SS1 As Double, ByVal SS2 As Double, ByVal SS3 As Double, ByVal LD As Double, ByRef HH4 As Double, ByRef XXX As Double, ByVal KFlg As Integer) As Integer
        '   出力
        '   XXX:　MG,HDの代表値
        '   HH4:   京都土中の時の地下水位
        '   KFlg : 0--->　高い方
        '   KFLG : 1 ---> 加速度
        '   KFLG : 2 ---> 土中水圧
        '   破戻り  ０　＜＝　水圧  / 1=水圧小   2 加速度小

        Dim KSM As Double
        Dim KSM2 As Double
        Dim KetaKSM As String
        Dim KetaKSM2 As String

        Call Set_KMKeta(KSM, KSM2, KetaKSM, KetaKSM2) '小数点の処理を取得

        Dim 水圧 As Double
        Dim 加速度 As Double
        ' KFlg 0 takes whichever of MG and HD has the larger magnitude as the pressure, uses its
        ' height as LD, and puts the other height into HH4. SS3 is used as passed in.
        If KFlg = 0 Then
            If Math.Abs(MG) >= Math.Abs(HD) Then
                水圧 = MG
                LD = HH1
                HH4 = HH2
            Else
                水圧 = HD
                LD = HH2
                HH4 = HH1
            End If
        ElseIf KFlg = 1 Then
            '地下水圧優先
            水圧 = MG
            LD = HH1
            ' The height paired with HD is replaced by the zero-crossing distance from Get_HH4.
            ' The triangle Ai*HH4/2 then becomes SS2, which is added to SS1 to give SS3.
            HH4 = Get_HH4(Ai, HD, HH2) '加速度から計算(土中水圧)
            SS2 = funMarume(Ai * HH4 / 2.0#, KSM)
            SS3 = SS1 + SS2
        Else
            '地震時優先
            水圧 = HD
            LD = HH2
            HH4 = Get_HH4(Ai, MG, HH1) '加速度から計算(土中水圧)
            SS1 = funMarume(Ai * HH4 / 2.0#, KSM)
            SS3 = SS1 + SS2
        End If
        ' When LD reaches at least half of HH3, XXX is whichever of the pressure and Ai has the
        ' larger magnitude, and the result is 0.
        If LD >= HH3 / 2.0# Then
            If Math.Abs(水圧) >= Math.Abs(Ai) Then
                XXX = 水圧
            Else
                XXX = Ai
            End If
            SanKen_Henkan = 0
        Else
            ' Otherwise XXX is SS3 averaged over HH3. For example, SS3=20 and HH3=4 give XXX=5 and
            ' a result of 1.
            XXX = funMarume(SS3 / HH3, KSM)
            SanKen_Henkan = 1
        End If


    End Function

    ''' <summary>
    ''' Writes the side-wall design-load summary to file number PdtFNo as coded record lines.
    ''' Records starting with $ select a template, and the numbered records carry the values
    ''' formatted with KetaKSw.
    ''' </summary>
    Function SSM(ByVal PdtFNo As Integer, ByVal KanSw As Integer)
        PrintLine(PdtFNo, "$M2 側壁－設計荷重のまとめ")
        PrintLine(PdtFNo, "$1  L1.pfm")
        ' Only when 設計Sw is 1 does the summary split into a safety block from SSK(1) and, further
        ' down, a serviceability block from SSK(2).
        If 設計Sw = 1 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00        安全性(断面破壊)")
        End If

        ' Each entry nn writes a name (10), U values (00/01), the H1 position and values (20,
        ' 02/03), and the H2 position and values (30, 04/05). Template M2 is chosen when either H2
        ' value exceeds 0.0001; H2 lines are written in both cases.
        Dim nn As Integer = 0
        If SSK(1).H2(nn).PU > 0.0001 Or SSK(1).H2(nn).PS > 0.0001 Then
            PrintLine(PdtFNo, "$0  完側荷M2.pfm")
        Else
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
        End If
        If KanSw = 0 Then
            PrintLine(PdtFNo, "10  " & H1Name(nn))
        Else
            PrintLine(PdtFNo, "10  " & H1Name(nn) & H3Name(nn)) '桁の処理は出力のときに処理をする  2009/05/07
        End If
        PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PU))
        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PS))
        PrintLine(PdtFNo, "20  " & "(" & SSK(1).H1(nn).Z & ")")
        PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PU))
        PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PS))
        PrintLine(PdtFNo, "30  " & "(" & SSK(1).H2(nn).Z & ")")
        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PU))
        PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PS))


        ' When KanSw is 1, entry 3 is added with only U and H1 values, and its name takes
        ' H3Name(1).
        If KanSw = 1 Then
            nn = 3
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            PrintLine(PdtFNo, "10  " & H1Name(nn) & H3Name(1))
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PS))
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PU))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PS))
        End If

        nn = 1
        If SSK(1).H2(nn).PU > 0.0001 Or SSK(1).H2(nn).PS > 0.0001 Then
            PrintLine(PdtFNo, "$0  完側荷M2.pfm")
        Else
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
        End If
        PrintLine(PdtFNo, "10  " & H1Name(nn))
        PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PU))
        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PS))
        PrintLine(PdtFNo, "20  " & "(" & SSK(1).H1(nn).Z & ")")
        PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PU))
        PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PS))
        PrintLine(PdtFNo, "30  " & "(" & SSK(1).H2(nn).Z & ")")
        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PU))
        PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PS))


        nn = 2
        If SSK(1).H2(nn).PU > 0.0001 Or SSK(1).H2(nn).PS > 0.0001 Then
            PrintLine(PdtFNo, "$0  完側荷M2.pfm")
        Else
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
        End If
        PrintLine(PdtFNo, "10  " & H1Name(nn))

        PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PU))
        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(1).U(nn).PS))
        PrintLine(PdtFNo, "20  " & "(" & SSK(1).H1(nn).Z & ")")
        PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PU))
        PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(1).H1(nn).PS))
        PrintLine(PdtFNo, "30  " & "(" & SSK(1).H2(nn).Z & ")")
        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PU))
        PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(1).H2(nn).PS))

        '検討用震度   Sw  ;1　
        If 設計Sw = 1 Then
            ' The serviceability block repeats the SSK(1) layout with SSK(2), in the same entry
            ' order 0, 3 when KanSw is 1, 1, 2.
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00        " & "使用性")

            nn = 0
            If SSK(2).H2(nn).PU > 0.0001 Or SSK(2).H2(nn).PS > 0.0001 Then
                PrintLine(PdtFNo, "$0  完側荷M2.pfm")
            Else
                PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            End If
            If KanSw = 0 Then
                PrintLine(PdtFNo, "10  " & H1Name(nn))
            Else
                PrintLine(PdtFNo, "10  " & H1Name(nn) & H3Name(nn)) '桁の処理は出力のときに処理をする  2009/05/07
            End If
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PS))
            PrintLine(PdtFNo, "20  " & "(" & SSK(2).H1(nn).Z & ")")
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PU))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PS))
            PrintLine(PdtFNo, "30  " & "(" & SSK(2).H2(nn).Z & ")")
            PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PU))
            PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PS))

            If KanSw = 1 Then
                nn = 3
                PrintLine(PdtFNo, "$0  完側荷M1.pfm")
                PrintLine(PdtFNo, "10  " & H1Name(nn) & H3Name(1)) '桁の処理は出力のときに処理をする  2009/05/07
                PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PU))
                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PS))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PU))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PS))

            End If

            nn = 1
            If SSK(2).H2(nn).PU > 0.0001 Or SSK(2).H2(nn).PS > 0.0001 Then
                PrintLine(PdtFNo, "$0  完側荷M2.pfm")
            Else
                PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            End If
            PrintLine(PdtFNo, "10  " & H1Name(nn))
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PS))
            PrintLine(PdtFNo, "20  " & "(" & SSK(2).H1(nn).Z & ")")
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PU))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PS))
            PrintLine(PdtFNo, "30  " & "(" & SSK(2).H2(nn).Z & ")")
            PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PU))
            PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PS))


            nn = 2
            If SSK(2).H2(nn).PU > 0.0001 Or SSK(2).H2(nn).PS > 0.0001 Then
                PrintLine(PdtFNo, "$0  完側荷M2.pfm")
            Else
                PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            End If
            PrintLine(PdtFNo, "10  " & H1Name(nn))

            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(2).U(nn).PS))
            PrintLine(PdtFNo, "20  " & "(" & SSK(2).H1(nn).Z & ")")
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PU))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(2).H1(nn).PS))
            PrintLine(PdtFNo, "30  " & "(" & SSK(2).H2(nn).Z & ")")
            PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PU))
            PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, SSK(2).H2(nn).PS))
        End If

        土Flg = 0
        ' Each SSK(3) entry is written only if one of its U values exceeds 0.00001. Its 02/03
        ' values are written as zero.
        nn = 0
        If SSK(3).U(nn).PU > 1 * 0.00001 Or SSK(3).U(nn).PS > 1 * 0.00001 Then
            ' 土Flg makes sure the header is printed once, before the first SSK(3) entry that is
            ' written. Entry 0 opens with $1 and the later entries with $0.
            If 土Flg = 0 Then
                PrintLine(PdtFNo, "$1  L1.pfm")
                PrintLine(PdtFNo, "00        " & Hensu.gNameL2)
            End If
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            If KanSw = 0 Then
                PrintLine(PdtFNo, "10  " & H1Name(nn))
            Else
                PrintLine(PdtFNo, "10  " & H1Name(nn) & H3Name(0)) '桁の処理は出力のときに処理をする  2009/05/07
            End If
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PS))
            PrintLine(PdtFNo, "20  ")
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, 0))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, 0))
            土Flg = 1
        End If

        nn = 1
        If SSK(3).U(nn).PU > 1 * 0.00001 Or SSK(3).U(nn).PS > 1 * 0.00001 Then
            If 土Flg = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00        " & Hensu.gNameL2)
            End If
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            PrintLine(PdtFNo, "10  " & H1Name(nn))
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PS))
            PrintLine(PdtFNo, "20  ")
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, 0))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, 0))
            土Flg = 1
        End If

        nn = 2
        ' Entry 2 is also written when any of GP(34), GP(35), GP(38) or GP(39) is nonzero, even if
        ' both U values are zero.
        If SSK(3).U(nn).PU > 1 * 0.00001 Or SSK(3).U(nn).PS > 1 * 0.00001 _
            Or Math.Abs(GP(34)) > 1 * 0.00001 Or Math.Abs(GP(35)) > 1 * 0.00001 _
            Or Math.Abs(GP(38)) > 1 * 0.00001 Or Math.Abs(GP(39)) > 1 * 0.00001 Then
            If 土Flg = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00        " & Hensu.gNameL2)
            End If
            PrintLine(PdtFNo, "$0  完側荷M1.pfm")
            PrintLine(PdtFNo, "10  " & H1Name(nn))

            ' Before printing, the values stored in SSK(3).U(2) are raised to GP(34)/GP(35). With
            ' 荷重比較SSw=1, the pair is replaced when its sum is smaller; for example, 3+1 against
            ' 2+4 takes 2 and 4. Otherwise each value is raised on its own to the larger one.
            If 荷重比較SSw = 1 Then
                'SS時
                If SSK(3).U(nn).PU + SSK(3).U(nn).PS < GP(34) + GP(35) Then
                    SSK(3).U(nn).PU = GP(34)
                    SSK(3).U(nn).PS = GP(35)
                End If
            Else
                'T
                If SSK(3).U(nn).PU < GP(34) Then SSK(3).U(nn).PU = GP(34)
                If SSK(3).U(nn).PS < GP(35) Then SSK(3).U(nn).PS = GP(35)
            End If

            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PU))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SSK(3).U(nn).PS))

            ' J1 is overwritten with GP(38)/GP(39), so a later reader of SSK(3) sees these values.
            SSK(3).J1(nn).PU = GP(38)
            SSK(3).J1(nn).PS = GP(39)
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, SSK(3).J1(nn).PU))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, SSK(3).J1(nn).PS))

            土Flg = 1
        End If
    End Function


    ''' <summary>
    ''' Returns the distance from the SyuP end at which a straight line between magnitude |SyuP| and
    ''' an opposite-signed |FukP| over length H crosses zero. If both loads are effectively zero, it
    ''' returns 0.
    ''' </summary>
    Public Function Get_HH4(ByVal SyuP As Double, ByVal FukP As Double, ByVal H As Double) As Double
        '土中の地下水位の計算
        '入力データ：SyuP   :   主荷重（土圧か水圧）
        '            FukP   :   副荷重（土圧か水圧）
        '            H      :   水圧をかける物体の水平長さ
        '   出力：計算結果

        If Math.Abs(SyuP) + Math.Abs(FukP) < 0.00001 Then
            Get_HH4 = 0
        Else
            ' For example, H=3, SyuP=10 and FukP=-5 give 3*10/15 = 2. The signs are ignored
            ' because of Math.Abs.
            Get_HH4 = funMarume(H * Math.Abs(SyuP) / (Math.Abs(FukP) + Math.Abs(SyuP)))
        End If
    End Function

End Module
