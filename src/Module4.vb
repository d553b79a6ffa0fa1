' Runs fatigue checks for the one member selected by Sw, in a T variant and a C variant that
' follow the same flow. Each reads the cycle counts Kn of Hi_Item(KanSw), the stress levels and
' span held in HensuCal.HirouR(Sw), and design values from HensuG and mdl変数IO設計条件外力. From these it
' reduces the levels to an equivalent cycle sum ΣNi*, derives a fatigue strength Frd and the ratio
' HNT, and writes Ni*, ΣNi*, Frd and HNT back into HirouR(Sw). When PSw is positive, the same
' values are also written to file PdtFno as field-coded template lines ending in an OK or OUT
' verdict, together with the TNi/CNi counts and the TOK/COK marker already held in HirouR(Sw).
' HirouR(Sw) must therefore be filled before either function is called, and neither function
' assigns a return value.
Imports System.Math

Partial Module mdl疲労
    ''********************************************************************************
    ''*　　機能　：　疲労強度照査
    ''*　　返送値：　なし
    ''*　仮引数：
    ''*      　　　:　PdtFno  （I/ )  出力ファイル番号
    ''*      　　　:　Sw      （I/ )  底版Noｽｲｯﾁ　6         ｰ　（A・H室用）　
    ''*      　　　:　PSw       　　  0:出力せず 1:出力する（A・H室の場合に使用）
    ''*      　　　:　KanSw     　　  0:A・H室　 1:E室　　　（A・H室の場合に使用）
    ''*
    ''********************************************************************************
    '=====>mdl疲労.getq等価Ni_T
    Function Get等価Ni_T(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal PSw As Integer, ByVal KanSw As Integer)
        Dim i As Integer
        Dim C As Double
        Dim S As Double
        Dim β As Double
        Dim qo疲労 As Double
        Dim NiTmp As Double
        ' The working arrays have an upper bound of 15 and are used from index 1 to TRunk, so a
        ' TRunk above 15 raises an index error in the loop below.
        Dim NiTmp2(15) As Double
        Dim HiTmp1(15) As Double
        Dim HiTmp2(15) As Double
        Dim Wki疲労 As Double
        Dim NT疲労 As Double
        Dim PY As Double
        Dim PZ As Double
        Dim AB As Double

        'Ｚ点での水平震度 Hi
        Dim Hi As Double
        'L1.pfm
        Dim wkstr As String
        'Return value of subroutine
        Dim ReturnValue1, ReturnValue2
        Dim MojiretuO As Object

        '疲労用
        β = 0.12

        Hi = HensuG.GmI.Hi
        PY = HensuG.GmM.T(3)
        ' PZ divides Frd inside HNT = Hi*S/(Frd/PZ), and an HNT at or below 1.0 is reported as OK.
        PZ = HensuG.GmB.Hi

        ' AB is Fuk over the third T entry of GmM, passed through funMarume with 1 as its step
        ' argument; it scales the |Zsp| reduction term in Frd.
        AB = funMarume(mdl変数IO設計条件外力.Fuk / PY, 1, 0)

        'TYPE毎にＮｉ＊計算及び疲労度係数計算

        '==>'サブロック１開始)
        C = HensuCal.HirouR(Sw).TALfa
        ' C is the exponent in Frd = 190*10^C/ΣNi*^β*(1-|Wki|/AB)/PY, so Frd falls as ΣNi* grows;
        ' the reduction term Wki疲労 is the TZsp field of the same record.
        Wki疲労 = HensuCal.HirouR(Sw).TZsp
        ' S, the first stress level, is the reference that every other level is scaled against.
        S = HensuCal.HirouR(Sw).TZrd(1) 'Ｚ（1）

        ' NiTmp is a local Double that starts at zero on each call, so ΣNi* never carries over
        ' from an earlier member.
        For i = 1 To HensuCal.HirouR(Sw).TRunk
            NiTmp2(i) = HensuG.Hi_Item(KanSw).Kn(i) * 1000
            HiTmp1(i) = HensuCal.HirouR(Sw).TZrd(i) 'Zi（Ｃｍ）
            ' Ni* = Kn*1000*(Zi/S)^(1/β), so the first row gives exactly Kn(1)*1000 and lower
            ' levels shrink sharply: with β=0.12, Zi/S=0.5 and Kn=2, the term is 2000*0.5^8.33,
            ' about 6.2.
            HiTmp2(i) = NiTmp2(i) * ((HiTmp1(i) / S) ^ (1 / β))
            NiTmp = NiTmp + HiTmp2(i) 'Σ（Ｎｉ*）
        Next i
        'Frd
        qo疲労 = 190 * (10 ^ C / NiTmp ^ β) * (1 - Abs(Wki疲労) / AB) / PY
        'ＨNT
        NT疲労 = Hi * S / (qo疲労 / PZ)

        '' ''==>)サブロック１完了シート
        'Ｎｉ欄
        For i = 1 To HensuCal.HirouR(Sw).TRunk
            ' Only entries 1 to TRunk of TNi2 are overwritten; entries past TRunk keep whatever
            ' was stored there before.
            HensuCal.HirouR(Sw).TNi2(i) = HiTmp2(i)
        Next i
        'Σ（Ｎｉ*）
        HensuCal.HirouR(Sw).TΣNi = NiTmp
        'Ｆｒｄ
        HensuCal.HirouR(Sw).TFrd = qo疲労
        'ＨNT
        HensuCal.HirouR(Sw).THNT = NT疲労

        ' With PSw at zero, the results stay only in HirouR(Sw) and nothing is written to PdtFno.
        If PSw > 0 Then
            '==>'サブロック３開始
            If KanSw = 0 Then
                ' For KanSw 0 the caption uses the second H1Name entry; otherwise the first H1Name
                ' and H3Name entries are joined.
                wkstr = mdl変数IO設計条件外力.H1Name(1)
            Else
                wkstr = mdl変数IO設計条件外力.H1Name(0) & mdl変数IO設計条件外力.H3Name(0)
            End If

            ' Room labels indexed by slab number 1 to 8 and by KanSw: column 0 holds the letter
            ' rooms and column 1 the numbered rooms.
            Dim MojiHens6(8, 1) As Object
            MojiHens6(1, 0) = "Ａ室"
            MojiHens6(2, 0) = "Ｂ室"
            MojiHens6(3, 0) = "Ｃ室"
            MojiHens6(4, 0) = "Ｄ室"
            MojiHens6(5, 0) = "Ｅ室"
            MojiHens6(6, 0) = "Ｆ室"
            MojiHens6(7, 0) = "Ｇ室"
            MojiHens6(8, 0) = "Ｈ室"
            MojiHens6(1, 1) = "１室"
            MojiHens6(2, 1) = "２室"
            MojiHens6(3, 1) = "３室"
            MojiHens6(4, 1) = "４室"
            MojiHens6(5, 1) = "５室"
            MojiHens6(6, 1) = "６室"
            MojiHens6(7, 1) = "７室"
            MojiHens6(8, 1) = "８室"

            Dim nMax As Integer = MdlEtc.Get_NMax(KanSw)

            ' Sw 11 is tested first, so it always takes the name caption; an Sw matching no branch
            ' leaves MojiretuO as Nothing, which concatenates as an empty caption.
            If Sw = 11 Then
                MojiretuO = wkstr
            ElseIf (Sw >= 1) And (Sw <= nMax) Then
                MojiretuO = "底版" & MojiHens6(Sw, KanSw)
            ElseIf Sw = 0 Then
                MojiretuO = "港外側フーチング"
            ElseIf Sw = nMax + 1 Then
                MojiretuO = "港内側フーチング"
            End If

            ' Only Sw 11 and slab members get the direction and span/support suffixes; the
            ' footings (Sw 0 and nMax+1) keep the bare caption.
            If Sw = 11 Then
                If (HensuCal.HirouR(Sw).Ti = 1) Then
                    MojiretuO = MojiretuO & "鉛直方向"
                Else
                    MojiretuO = MojiretuO & "平行方向"
                End If

                If HensuCal.HirouR(Sw).TJ = 1 Then
                    MojiretuO = MojiretuO & "スパン部"
                Else
                    MojiretuO = MojiretuO & "支点部"
                End If
            ElseIf (Sw >= 1) And (Sw <= nMax) Then
                ' The meaning of Ti is swapped between layouts: Ti=1 appends 法線直角方向 for KanSw 0
                ' but 法線平行方向 for KanSw 1.
                If KanSw = 0 Then
                    If HensuCal.HirouR(Sw).Ti = 1 Then
                        MojiretuO = MojiretuO & "法線直角方向"
                    Else
                        MojiretuO = MojiretuO & "法線平行方向"
                    End If
                Else
                    If HensuCal.HirouR(Sw).Ti = 1 Then
                        MojiretuO = MojiretuO & "法線平行方向"
                    Else
                        MojiretuO = MojiretuO & "法線直角方向"
                    End If
                End If

                If HensuCal.HirouR(Sw).TJ = 1 Then
                    MojiretuO = MojiretuO & "スパン部"
                Else
                    MojiretuO = MojiretuO & "支点部"
                End If
            End If

            ' Each value is printed after a two-digit field code, under the template named by the
            ' preceding $ line.
            PrintLine(PdtFno, "$1  L1.pfm")
            PrintLine(PdtFno, "00    " & MojiretuO)
            PrintLine(PdtFno, "$0  Hirou20H-1.pfm")
            'Z
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).TZrd(1)))

            'スパンＬs
            PrintLine(PdtFno, "02  " & Format_DP(8, 3, HensuCal.HirouR(Sw).TZsp))

            PrintLine(PdtFno, "$H  Hirou20H-2.pfm")
            PrintLine(PdtFno, "$0  Hirou20H-2.pfm")
            Dim iWork As Object
            ' Printing stops at row TOK when TOK is positive and otherwise runs through all TRunk
            ' rows.
            If HensuCal.HirouR(Sw).TOK > 0 Then
                iWork = HensuCal.HirouR(Sw).TOK
            Else
                iWork = HensuCal.HirouR(Sw).TRunk
            End If

            For i = 1 To iWork
                PrintLine(PdtFno, "$0  Hirou20.pfm")
                ' Hmax comes from the same Hi_Item(KanSw) as Kn, so row i pairs it with the count
                ' Kn(i).
                PrintLine(PdtFno, "00  " & Format_DP(7, 3, HensuG.Hi_Item(KanSw).Hmax(i))) 'Hi(Pa)
                'Ｚｉ
                PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).TZrd(i)))
                'Ｎｉ
                Call Keta10(HensuCal.HirouR(Sw).TNi(i), ReturnValue1, ReturnValue2)
                ' The two values from Keta10 are printed as a coefficient and a power of ten; the
                ' coefficient first goes through funMarume with a step of 0.001.
                ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)

                PrintLine(PdtFno, "02  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
                ' On row TOK, dashes replace both Kn and Ni*, whose values are not printed for
                ' that row.
                If i = HensuCal.HirouR(Sw).TOK Then
                    PrintLine(PdtFno, "03       --------")
                Else
                    PrintLine(PdtFno, "03  " & Format_DP(13, 3, HensuG.Hi_Item(KanSw).Kn(i)))
                End If
                If i = HensuCal.HirouR(Sw).TOK Then
                    PrintLine(PdtFno, "04   ----------- ")
                Else
                    Call Keta10(HensuCal.HirouR(Sw).TNi2(i), ReturnValue1, ReturnValue2)
                    ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)
                    PrintLine(PdtFno, "04  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
                End If
            Next i

            'ΣＮｉ*
            PrintLine(PdtFno, "$H")
            PrintLine(PdtFno, "$0  Hirou21.pfm")
            Call Keta10(HensuCal.HirouR(Sw).TΣNi, ReturnValue1, ReturnValue2)
            ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)
            PrintLine(PdtFno, "00  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
            'Ｆｒｄ
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).TFrd))
            'ＨNT
            PrintLine(PdtFno, "02  " & Format_DP(5, 2, HensuCal.HirouR(Sw).THNT))
            ' Fields 10 to 13 repeat the HNT inputs Hi, S, Frd and PZ, so the ratio appears with
            ' its terms.
            PrintLine(PdtFno, "10  " & Format_DP(4, 2, Hi))
            'Ｚ
            PrintLine(PdtFno, "11  " & Format_DP(8, 3, S))    'Ｚ（1）
            PrintLine(PdtFno, "12  " & Format_DP(8, 3, HensuCal.HirouR(Sw).TFrd))
            PrintLine(PdtFno, "13  " & Format_DP(4, 2, PZ))
            'ＨNT
            If HensuCal.HirouR(Sw).THNT <= 1.0 Then
                PrintLine(PdtFno, "03  ≦ 1.0")
                PrintLine(PdtFno, "77  OK")
            Else
                PrintLine(PdtFno, "03  ＞ 1.0")
                PrintLine(PdtFno, "77  OUT")
            End If
        End If
    End Function

    ''********************************************************************************
    ''*　　機能　：　疲労強度照査
    ''*　　返送値：　なし
    ''*　仮引数：
    ''*      　　　:　PdtFno  （I/ )  出力ファイル番号
    ''*      　　　:　Sw      （I/ )  底版Noｽｲｯﾁ　6         ｰ　（A・H室用）　
    ''*      　　　:　PSw       　　  0:出力せず 1:出力する（A・H室の場合に使用）
    ''*      　　　:　KanSw     　　  0:A・H室　 1:E室　　　（A・H室の場合に使用）
    ''*
    ''********************************************************************************
    '=====>mdl疲労.getq等価Ni_C
    Function Get等価Ni_C(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal PSw As Integer, ByVal KanSw As Integer)
        Dim i As Integer
        Dim NiTmp As Double
        ' The same upper bound of 15 applies here, so CRunk must not exceed 15.
        Dim NiTmp2(15) As Double
        Dim HiTmp1(15) As Double
        Dim HiTmp2(15) As Double
        Dim Wki疲労 As Double
        Dim Co疲労 As Double
        Dim Cz As Double
        Dim NcKai As Double
        Dim β As Double
        Dim Bk As Double
        Dim PY As Double
        Dim PZ As Double
        Dim AB As Double
        Dim NTc As Double
        'Ｚ点での水平震度 Hi
        Dim Hi As Double
        'L1.pfm
        Dim wkstr As String
        'Return value of subroutine
        Dim ReturnValue1, ReturnValue2
        Dim MojiretuO As Object

        '疲労用
        NcKai = 10

        β = 0.85

        Hi = HensuG.GmI.Hi
        PY = HensuG.GmM.C(3)
        PZ = HensuG.GmB.Hi
        ' AB here is FCK over the third C entry of GmM, passed through funMarume with 0.1 instead
        ' of the 1 used in the T variant.
        AB = funMarume(mdl変数IO設計条件外力.FCK / PY, 0.1, 0)
        ' The CZsp field enters both Bk and Co as the reduction term (1-|Wki|/AB).
        Wki疲労 = HensuCal.HirouR(Sw).CZsp

        ' Bk is NcKai over K = β*AB*(1-|Wki|/AB), the same K that scales Co below; for example,
        ' AB=30 and Wki=0 give K=25.5 and Bk≈0.392.
        Bk = NcKai / (β * AB * (1 - Abs(Wki疲労) / AB))

        'TYPE毎にＮｉ＊計算及び疲労度係数計算

        '==>'サブロック１開始)

        Cz = HensuCal.HirouR(Sw).CZrd(1) 'Ｚ（1）

        ' NiTmp starts at zero per call, and Cz, the first level, is the reference for every row.
        For i = 1 To HensuCal.HirouR(Sw).CRunk
            NiTmp2(i) = HensuG.Hi_Item(KanSw).Kn(i) * 1000
            HiTmp1(i) = HensuCal.HirouR(Sw).CZrd(i) 'Zi（Ｃｍ）
            ' Here Ni* = Kn*1000*10^(Bk*(Zi-Cz)), an exponential rather than a power scaling;
            ' continuing the example, Zi-Cz = -2.55 gives 10^-1, so Kn=2 yields 200.
            HiTmp2(i) = NiTmp2(i) * (10 ^ (Bk * (HiTmp1(i) - Cz)))
            NiTmp = NiTmp + HiTmp2(i) 'Σ（Ｎｉ*）
        Next i

        ' Co = K*(1 - log10(ΣNi*)/NcKai); with K=25.5 and ΣNi* = 10^6 this is 25.5*0.4 = 10.2, and
        ' NTc = Hi*Cz/(Co/PZ) follows from it.
        Co疲労 = β * AB * (1 - Abs(Wki疲労) / AB) * (1 - (Log10(NiTmp) / NcKai)) 'Co

        'NTc計算
        NTc = Hi * Cz / (Co疲労 / PZ)
        'NTc計算 End

        ''==>)サブロック１完了シート
        'Ｎｉ欄
        For i = 1 To HensuCal.HirouR(Sw).CRunk
            ' Only entries 1 to CRunk of CNi2 are overwritten; later entries keep earlier
            ' contents.
            HensuCal.HirouR(Sw).CNi2(i) = HiTmp2(i)
        Next i
        'Σ（Ｎｉ*）
        HensuCal.HirouR(Sw).CΣNi = NiTmp
        'Ｆｒｄ
        HensuCal.HirouR(Sw).CFrd = Co疲労
        'ＨNT
        HensuCal.HirouR(Sw).CHNT = NTc

        ' With PSw at zero, nothing is printed and only HirouR(Sw) is updated.
        If PSw > 0 Then
            '==>'サブロック３開始
            Dim MojiHens6(8, 1) As Object

            'L1.pfm
            If KanSw = 0 Then
                wkstr = mdl変数IO設計条件外力.H1Name(1)
            Else
                wkstr = mdl変数IO設計条件外力.H1Name(0) & mdl変数IO設計条件外力.H3Name(0)
            End If

            MojiHens6(1, 0) = "Ａ室"
            MojiHens6(2, 0) = "Ｂ室"
            MojiHens6(3, 0) = "Ｃ室"
            MojiHens6(4, 0) = "Ｄ室"
            MojiHens6(5, 0) = "Ｅ室"
            MojiHens6(6, 0) = "Ｆ室"
            MojiHens6(7, 0) = "Ｇ室"
            MojiHens6(8, 0) = "Ｈ室"
            MojiHens6(1, 1) = "１室"
            MojiHens6(2, 1) = "２室"
            MojiHens6(3, 1) = "３室"
            MojiHens6(4, 1) = "４室"
            MojiHens6(5, 1) = "５室"
            MojiHens6(6, 1) = "６室"
            MojiHens6(7, 1) = "７室"
            MojiHens6(8, 1) = "８室"

            Dim nMax As Integer = MdlEtc.Get_NMax(KanSw)

            ' Caption selection matches the T variant: Sw 11 comes first, then slabs 1 to nMax,
            ' then the two footings.
            If Sw = 11 Then
                MojiretuO = wkstr
            ElseIf Sw >= 1 And Sw <= nMax Then
                MojiretuO = "底版" & MojiHens6(Sw, KanSw)
            ElseIf Sw = 0 Then
                MojiretuO = "港外側フーチング"
            ElseIf Sw = nMax + 1 Then
                MojiretuO = "港内側フーチング"
            End If

            If Sw = 11 Then
                ' This branch reads Ci and CJ instead of Ti and TJ; otherwise the suffix rules are
                ' the same, including the swap for KanSw 1.
                If HensuCal.HirouR(Sw).Ci = 1 Then
                    MojiretuO = MojiretuO & "鉛直方向"
                Else
                    MojiretuO = MojiretuO & "平行方向"
                End If

                If HensuCal.HirouR(Sw).CJ = 1 Then
                    MojiretuO = MojiretuO & "スパン部"
                Else
                    MojiretuO = MojiretuO & "支点部"
                End If
            ElseIf (Sw >= 1) And (Sw <= nMax) Then
                If KanSw = 0 Then
                    If HensuCal.HirouR(Sw).Ci = 1 Then
                        MojiretuO = MojiretuO & "法線直角方向"
                    Else
                        MojiretuO = MojiretuO & "法線平行方向"
                    End If
                Else
                    If HensuCal.HirouR(Sw).Ci = 1 Then
                        MojiretuO = MojiretuO & "法線平行方向"
                    Else
                        MojiretuO = MojiretuO & "法線直角方向"
                    End If
                End If

                If HensuCal.HirouR(Sw).CJ = 1 Then
                    MojiretuO = MojiretuO & "スパン部"
                Else
                    MojiretuO = MojiretuO & "支点部"
                End If
            End If

            PrintLine(PdtFno, "$1  L1.pfm")
            PrintLine(PdtFno, "00    " & MojiretuO)
            PrintLine(PdtFno, "$0  Hirou20H-1.pfm")
            'Z
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).CZrd(1)))
            'スパンＬs
            PrintLine(PdtFno, "02  " & Format_DP(8, 3, HensuCal.HirouR(Sw).CZsp))
            PrintLine(PdtFno, "$H  Hirou20H-2.pfm")
            PrintLine(PdtFno, "$0  Hirou20H-2.pfm")
            Dim iWork As Object
            ' COK limits the printed rows exactly as TOK does, falling back to CRunk when it is
            ' not positive.
            If HensuCal.HirouR(Sw).COK > 0 Then
                iWork = HensuCal.HirouR(Sw).COK
            Else
                iWork = HensuCal.HirouR(Sw).CRunk
            End If
            For i = 1 To iWork
                PrintLine(PdtFno, "$0  Hirou20.pfm")
                PrintLine(PdtFno, "00  " & Format_DP(7, 3, HensuG.Hi_Item(KanSw).Hmax(i))) 'Hi(Pa)
                'Ｚｉ
                PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).CZrd(i)))
                'Ｎｉ
                Call Keta10(HensuCal.HirouR(Sw).CNi(i), ReturnValue1, ReturnValue2)
                ' The CNi counts printed here are read from HirouR(Sw) and are not computed in
                ' this function.
                ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)
                PrintLine(PdtFno, "02  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
                If i = HensuCal.HirouR(Sw).COK Then
                    PrintLine(PdtFno, "03       --------")
                Else
                    PrintLine(PdtFno, "03  " & Format_DP(13, 3, HensuG.Hi_Item(KanSw).Kn(i)))
                End If
                ' On row COK, dashes replace both Kn and Ni*.
                If i = HensuCal.HirouR(Sw).COK Then
                    PrintLine(PdtFno, "04   ----------- ")
                Else
                    Call Keta10(HensuCal.HirouR(Sw).CNi2(i), ReturnValue1, ReturnValue2)
                    ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)
                    PrintLine(PdtFno, "04  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
                End If
            Next i
            'ΣＮｉ*
            PrintLine(PdtFno, "$H")
            PrintLine(PdtFno, "$0  Hirou21.pfm")
            Call Keta10(HensuCal.HirouR(Sw).CΣNi, ReturnValue1, ReturnValue2)
            ReturnValue1 = funMarume(ReturnValue1, 0.001, 0)
            PrintLine(PdtFno, "00  " & Format_DP(6, 3, ReturnValue1) & "×10$U" & CStr(ReturnValue2) & "$Z")
            'Ｆｒｄ（Ｃｋ点用）
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).CFrd))
            'ＨNT
            PrintLine(PdtFno, "02  " & Format_DP(5, 2, HensuCal.HirouR(Sw).CHNT))
            ' Fields 10 to 13 repeat the NTc inputs Hi, Cz, Co and PZ.
            PrintLine(PdtFno, "10  " & Format_DP(4, 2, Hi))
            'Ｚ
            PrintLine(PdtFno, "11  " & Format_DP(8, 3, Cz))    'Ｚ（1）
            PrintLine(PdtFno, "12  " & Format_DP(8, 3, HensuCal.HirouR(Sw).CFrd))
            PrintLine(PdtFno, "13  " & Format_DP(4, 2, PZ))
            'ＨNT
            If HensuCal.HirouR(Sw).CHNT <= 1.0 Then
                ' OK is printed when the stored CHNT is at most 1.0, OUT otherwise.
                PrintLine(PdtFno, "03  ≦ 1.0")
                PrintLine(PdtFno, "77  OK")
            Else
                PrintLine(PdtFno, "03  ＞ 1.0")
                PrintLine(PdtFno, "77  OUT")
            End If
        End If
    End Function

End Module
