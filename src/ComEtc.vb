' Classifies the structure's layout and builds the label text for each reinforcement entry,
' working only from shared variables such as RNumA, RNum1, CHakou, HCheck, RSzA, RSz1 and the
' design switches. Get_SokuType compares the ends of the structure and scans load checks to choose
' type 0, 1 or 2, and TitleSet uses that type to choose how the M10 labels are built. Get_KEnd
' maps an entry number to an end value from RNumA or RNum1, and Get_K2 uses that value to remap a
' KBe code. Get_SokuPattern leaves its results in the SpanFlg, HTaniKntFlg and HTaniPrnFlg arrays
' rather than in its return value.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Module ComEtc

    ''' <summary>
    ''' Returns 3, 4 or 5 for known entry numbers and 0 for any other. The value comes from a fixed
    ''' table or from the count RNumA or RNum1. For example, L_No = 9 with RNum1 = 2 gives 4, and
    ''' L_No = 60 gives 3.
    ''' </summary>
    Function Get_KEnd(ByVal L_No As Integer) As Integer

        Get_KEnd = 0

        Select Case L_No

            Case 0

                Get_KEnd = 0

            ' For these entry numbers the result depends on RNumA: 1 gives 3, 2 gives 4, and 3 or
            ' more gives 5. If RNumA is 0 or negative, no branch matches and the result stays 0.
            Case 1, 2, 5, 6, 25, 26, 29, 30

                If RNumA = 1 Then
                    Get_KEnd = 3
                ElseIf RNumA = 2 Then
                    Get_KEnd = 4
                ElseIf RNumA > 2 Then
                    Get_KEnd = 5
                End If

            ' Same mapping as the case above, but driven by RNum1 instead of RNumA.
            Case 9, 10, 13, 14, 17, 18, 21, 22

                If RNum1 = 1 Then
                    Get_KEnd = 3
                ElseIf RNum1 = 2 Then
                    Get_KEnd = 4
                ElseIf RNum1 > 2 Then
                    Get_KEnd = 5
                End If

            ' Entry numbers not matched by any case, such as 33 to 42, 47 to 50 or anything above
            ' 122, fall through and return the initial 0.
            Case 3, 4, 7, 8, 11, 12, 15, 16, 19, 20, 23, 24, 27, 28, 31, 32

                Get_KEnd = 3

            Case 51 To 122

                Get_KEnd = 3

            Case 43 To 46

                Get_KEnd = 3

        End Select

    End Function

    ''' <summary>
    ''' Returns KBe unchanged unless L_No is in one of the two RNumA or RNum1 groups of Get_KEnd. In
    ''' those groups, KBe 1 always becomes 4, and the top code for that end value (3 when the end is
    ''' 3, 4 when the end is 4) becomes 5. When the end value is 5 or 0, KBe passes through
    ''' unchanged.
    ''' </summary>
    Function Get_K2(ByVal KBe As Integer, ByVal L_No As Integer) As Integer
        Get_K2 = KBe

        Dim Get_KEnd_Brk As Integer = Get_KEnd(L_No)

        Select Case L_No
            Case 1, 2, 5, 6, 9, 10, 13, 14, 17, 18, 21, 22, 25, 26, 29, 30
                ' Example: RNumA = 1 and L_No = 2 give an end value of 3, so KBe = 3 returns 5,
                ' while KBe = 2 returns 2.
                If Get_KEnd_Brk = 3 Then
                    If KBe = 1 Then
                        Get_K2 = 4
                    ElseIf KBe = 3 Then
                        Get_K2 = 5
                    End If
                ElseIf Get_KEnd_Brk = 4 Then
                    If KBe = 1 Then
                        Get_K2 = 4
                    ElseIf KBe = 4 Then
                        Get_K2 = 5
                    End If
                End If
            Case Else
                Get_K2 = KBe
        End Select

    End Function

    ''' <summary>
    ''' Sets the two load-case names, then rebuilds the M10 label table from H1Name, H2Name and
    ''' H3Name, and fills entries 51 to 82 of M11. It calls Get_SokuType(0) several times, so the
    ''' label format follows the current layout switches and spans at the moment TitleSet is called.
    ''' </summary>
    Sub TitleSet()
        Dim SIRep(4) As String

        Hensu.gNameL1 = "常時"
        Hensu.gNameL2 = "地震時"
        '新耐震の場合
        If 設計Sw = 1 And Hensu.K2007Sw = 1 Then
            Hensu.gNameL1 = "永続状態"
            Hensu.gNameL2 = "L1地震動"
        End If

        SIRep(1) = "海側" : SIRep(3) = "陸側"
        SIRep(2) = "港外側" : SIRep(4) = "港内側"

        Dim i As Integer
        ' Clears every entry from 0 to 82 first, so the slots this routine never assigns (33 to 42
        ' and 47 to 50) end up as empty strings instead of keeping older text.
        For i = 0 To 82
            M10(i) = ""
        Next

        'フーチング
        M10(0) = "フーチング上下鉄筋"

        ' Types 0 and 1 give the plain name. Type 2 adds H3Name(0), with the H2Name part moved
        ' into parentheses.
        If Get_SokuType(0) <= 1 Then
            M10(1) = H1Name(0) + H2Name(0) + "－水平方向内側鉄筋"
            M10(2) = H1Name(0) + H2Name(0) + "－水平方向外側鉄筋"
            M10(3) = H1Name(0) + H2Name(0) + "－鉛直方向内側鉄筋"
            M10(4) = H1Name(0) + H2Name(0) + "－鉛直方向外側鉄筋"
        Else
            M10(1) = H1Name(0) + H3Name(0) + "(" + H2Name(0) + ")－水平方向内側鉄筋"
            M10(2) = H1Name(0) + H3Name(0) + "(" + H2Name(0) + ")－水平方向外側鉄筋"
            M10(3) = H1Name(0) + H3Name(0) + "(" + H2Name(0) + ")－鉛直方向内側鉄筋"
            M10(4) = H1Name(0) + H3Name(0) + "(" + H2Name(0) + ")－鉛直方向外側鉄筋"
        End If

        If Get_SokuType(0) <= 1 Then
            M10(5) = H1Name(0) + H2Name(1) + "－水平方向内側鉄筋"
            M10(6) = H1Name(0) + H2Name(1) + "－水平方向外側鉄筋"
            M10(7) = H1Name(0) + H2Name(1) + "－鉛直方向内側鉄筋"
            M10(8) = H1Name(0) + H2Name(1) + "－鉛直方向外側鉄筋"
        Else
            M10(5) = H1Name(0) + H3Name(0) + "(" + H2Name(1) + ")－水平方向内側鉄筋"
            M10(6) = H1Name(0) + H3Name(0) + "(" + H2Name(1) + ")－水平方向外側鉄筋"
            M10(7) = H1Name(0) + H3Name(0) + "(" + H2Name(1) + ")－鉛直方向内側鉄筋"
            M10(8) = H1Name(0) + H3Name(0) + "(" + H2Name(1) + ")－鉛直方向外側鉄筋"
        End If

        If Get_SokuType(0) <= 1 Then
            M10(9) = H1Name(1) + "－水平方向内側鉄筋"
            M10(10) = H1Name(1) + "－水平方向外側鉄筋"
            M10(11) = H1Name(1) + "－鉛直方向内側鉄筋"
            M10(12) = H1Name(1) + "－鉛直方向外側鉄筋"
        Else
            M10(9) = H1Name(1) + "(" + H3Name(0) + ")－水平方向内側鉄筋"
            M10(10) = H1Name(1) + "(" + H3Name(0) + ")－水平方向外側鉄筋"
            M10(11) = H1Name(1) + "(" + H3Name(0) + ")－鉛直方向内側鉄筋"
            M10(12) = H1Name(1) + "(" + H3Name(0) + ")－鉛直方向外側鉄筋"
        End If

        ' Entries 13 to 16 and 21 to 24 always use the H3Name(1) form, whatever the layout type.
        M10(13) = H1Name(1) + "(" + H3Name(1) + ")－水平方向内側鉄筋"
        M10(14) = H1Name(1) + "(" + H3Name(1) + ")－水平方向外側鉄筋"
        M10(15) = H1Name(1) + "(" + H3Name(1) + ")－鉛直方向内側鉄筋"
        M10(16) = H1Name(1) + "(" + H3Name(1) + ")－鉛直方向外側鉄筋"

        If Get_SokuType(0) <= 1 Then
            M10(17) = H1Name(2) + "－水平方向内側鉄筋"
            M10(18) = H1Name(2) + "－水平方向外側鉄筋"
            M10(19) = H1Name(2) + "－鉛直方向内側鉄筋"
            M10(20) = H1Name(2) + "－鉛直方向外側鉄筋"
        Else
            M10(17) = H1Name(2) + "(" + H3Name(0) + ")－水平方向内側鉄筋"
            M10(18) = H1Name(2) + "(" + H3Name(0) + ")－水平方向外側鉄筋"
            M10(19) = H1Name(2) + "(" + H3Name(0) + ")－鉛直方向内側鉄筋"
            M10(20) = H1Name(2) + "(" + H3Name(0) + ")－鉛直方向外側鉄筋"
        End If

        M10(21) = H1Name(2) + "(" + H3Name(1) + ")－水平方向内側鉄筋"
        M10(22) = H1Name(2) + "(" + H3Name(1) + ")－水平方向外側鉄筋"
        M10(23) = H1Name(2) + "(" + H3Name(1) + ")－鉛直方向内側鉄筋"
        M10(24) = H1Name(2) + "(" + H3Name(1) + ")－鉛直方向外側鉄筋"

        M10(25) = H1Name(3) + H3Name(1) + "(" + H2Name(0) + ")－水平方向内側鉄筋"
        M10(26) = H1Name(3) + H3Name(1) + "(" + H2Name(0) + ")－水平方向外側鉄筋"
        M10(27) = H1Name(3) + H3Name(1) + "(" + H2Name(0) + ")－鉛直方向内側鉄筋"
        M10(28) = H1Name(3) + H3Name(1) + "(" + H2Name(0) + ")－鉛直方向外側鉄筋"

        M10(29) = H1Name(3) + H3Name(1) + "(" + H2Name(1) + ")－水平方向内側鉄筋"
        M10(30) = H1Name(3) + H3Name(1) + "(" + H2Name(1) + ")－水平方向外側鉄筋"
        M10(31) = H1Name(3) + H3Name(1) + "(" + H2Name(1) + ")－鉛直方向内側鉄筋"
        M10(32) = H1Name(3) + H3Name(1) + "(" + H2Name(1) + ")－鉛直方向外側鉄筋"

        '隔壁
        M10(43) = "法線直角方向隔壁－水平方向鉄筋"
        M10(44) = "法線直角方向隔壁－鉛直方向鉄筋"
        M10(45) = "法線平行方向隔壁－水平方向鉄筋"
        M10(46) = "法線平行方向隔壁－鉛直方向鉄筋"

        ' Eight rooms A to H take four consecutive entries each, covering 51 to 82. These fall
        ' inside the 51 to 122 range for which Get_KEnd returns 3.
        M10(51) = "底版Ａ室－法線直角方向上側鉄筋"    '  常時・温度A 
        M10(52) = "底版Ａ室－法線直角方向下側鉄筋"    '  常時・温度A 
        M10(53) = "底版Ａ室－法線平行方向上側鉄筋"    '  常時・温度A 
        M10(54) = "底版Ａ室－法線平行方向下側鉄筋"    '  常時・温度A 
        M10(55) = "底版Ｂ室－法線直角方向上側鉄筋"    '　常時・温度B 
        M10(56) = "底版Ｂ室－法線直角方向下側鉄筋"    '　常時・温度B 
        M10(57) = "底版Ｂ室－法線平行方向上側鉄筋"    '　常時・温度B 
        M10(58) = "底版Ｂ室－法線平行方向下側鉄筋"    '　常時・温度B 
        M10(59) = "底版Ｃ室－法線直角方向上側鉄筋"    '  地震時・温度A
        M10(60) = "底版Ｃ室－法線直角方向下側鉄筋"    '  地震時・温度A
        M10(61) = "底版Ｃ室－法線平行方向上側鉄筋"    '  地震時・温度A
        M10(62) = "底版Ｃ室－法線平行方向下側鉄筋"    '  地震時・温度A
        M10(63) = "底版Ｄ室－法線直角方向上側鉄筋"    '　地震時・温度B
        M10(64) = "底版Ｄ室－法線直角方向下側鉄筋"    '　地震時・温度B
        M10(65) = "底版Ｄ室－法線平行方向上側鉄筋"    '　地震時・温度B
        M10(66) = "底版Ｄ室－法線平行方向下側鉄筋"    '　地震時・温度B
        M10(67) = "底版Ｅ室－法線直角方向上側鉄筋"    ' 施工時・温度A
        M10(68) = "底版Ｅ室－法線直角方向下側鉄筋"    ' 施工時・温度A
        M10(69) = "底版Ｅ室－法線平行方向上側鉄筋"    ' 施工時・温度A
        M10(70) = "底版Ｅ室－法線平行方向下側鉄筋"    ' 施工時・温度A
        M10(71) = "底版Ｆ室－法線直角方向上側鉄筋"    ' 施工時・温度B
        M10(72) = "底版Ｆ室－法線直角方向下側鉄筋"    ' 施工時・温度B
        M10(73) = "底版Ｆ室－法線平行方向上側鉄筋"    ' 施工時・温度B
        M10(74) = "底版Ｆ室－法線平行方向下側鉄筋"    ' 施工時・温度B
        M10(75) = "底版Ｇ室－法線直角方向上側鉄筋"    ' 略営団式算定
        M10(76) = "底版Ｇ室－法線直角方向下側鉄筋"
        M10(77) = "底版Ｇ室－法線平行方向上側鉄筋"
        M10(78) = "底版Ｇ室－法線平行方向下側鉄筋"
        M10(79) = "底版Ｈ室－法線直角方向上側鉄筋"    '  地震B 温度A
        M10(80) = "底版Ｈ室－法線直角方向下側鉄筋"    '  地震B 温度A
        M10(81) = "底版Ｈ室－法線平行方向上側鉄筋"    '  地震B 温度A
        M10(82) = "底版Ｈ室－法線平行方向下側鉄筋"    '  地震B 温度A

        'M11で使用する為
        M11(51) = "底版１室－法線平行方向上側鉄筋"
        M11(52) = "底版１室－法線平行方向下側鉄筋"
        M11(53) = "底版１室－法線直角方向上側鉄筋"
        M11(54) = "底版１室－法線直角方向下側鉄筋"
        M11(55) = "底版２室－法線平行方向上側鉄筋"
        M11(56) = "底版２室－法線平行方向下側鉄筋"
        M11(57) = "底版２室－法線直角方向上側鉄筋"
        M11(58) = "底版２室－法線直角方向下側鉄筋"
        M11(59) = "底版３室－法線平行方向上側鉄筋"
        M11(60) = "底版３室－法線平行方向下側鉄筋"
        M11(61) = "底版３室－法線直角方向上側鉄筋"
        M11(62) = "底版３室－法線直角方向下側鉄筋"
        M11(63) = "底版４室－法線平行方向上側鉄筋"
        M11(64) = "底版４室－法線平行方向下側鉄筋"
        M11(65) = "底版４室－法線直角方向上側鉄筋"
        M11(66) = "底版４室－法線直角方向下側鉄筋"
        M11(67) = "底版５室－法線平行方向上側鉄筋"
        M11(68) = "底版５室－法線平行方向下側鉄筋"
        M11(69) = "底版５室－法線直角方向上側鉄筋"
        M11(70) = "底版５室－法線直角方向下側鉄筋"
        M11(71) = "底版６室－法線平行方向上側鉄筋"
        M11(72) = "底版６室－法線平行方向下側鉄筋"
        M11(73) = "底版６室－法線直角方向上側鉄筋"
        M11(74) = "底版６室－法線直角方向下側鉄筋"
        M11(75) = "底版７室－法線平行方向上側鉄筋"
        M11(76) = "底版７室－法線平行方向下側鉄筋"
        M11(77) = "底版７室－法線直角方向上側鉄筋"
        M11(78) = "底版７室－法線直角方向下側鉄筋"
        M11(79) = "底版８室－法線平行方向上側鉄筋"
        M11(80) = "底版８室－法線平行方向下側鉄筋"
        M11(81) = "底版８室－法線直角方向上側鉄筋"
        M11(82) = "底版８室－法線直角方向下側鉄筋"

    End Sub

    '↓L型用
    'Flg=0:通常
    'Flg=1:荷重ファイル出力用(荷重組合せなど)
    Function Get_SokuType_ORG(ByVal Flg As Integer) As Integer
        ' Earlier six-way classification. It uses the same section-change and load-check tests as
        ' Get_SokuType but does not test spans, and it splits the flagged case by whether RNum1 is
        ' 1 or greater.
        Get_SokuType_ORG = 0

        Dim DanFlg As Integer = 0
        Dim KajyuFlg As Integer = 0


        '函体が堤軸方向に一定幅かの判定（デフォルトは1:Sw）
        If 函Sw = 1 Then
            If 設計Sw = 0 Then
                ' A section change is detected when column 0 and column 3 of a CHakou row differ
                ' by more than 0.00001. That check covers row 0 only, or rows 0 and 1 when 設計Sw is
                ' not 0.
                If Math.Abs(CHakou(0, 0) - CHakou(0, 3)) > 0.00001 Then DanFlg = 1
            Else
                For j As Integer = 0 To 1
                    If Math.Abs(CHakou(j, 0) - CHakou(j, 3)) > 0.00001 Then DanFlg = 1
                Next j
            End If
            If 設計Sw = 0 Then
                For k As Integer = 0 To 3
                    ' With 設計Sw = 0, four HCheck entries are scanned at middle index 1. Otherwise
                    ' eight entries are scanned at middle index 2. The first positive value sets
                    ' the flag and ends the scan.
                    If HCheck(k, 1, 1) > 0 Then
                        KajyuFlg = 1
                        Exit For
                    End If
                Next k
            Else
                For k As Integer = 0 To 7
                    If HCheck(k, 2, 1) > 0 Then
                        KajyuFlg = 1
                        Exit For
                    End If
                Next k
            End If
        End If

        '荷重ファイル出力の場合は、集約そのもの
        If Flg = 1 Then KajyuFlg = 0

        ' If RNumA or RNum1 is below 1, no branch matches and the result stays 0.
        If RNumA = 1 And (DanFlg = 0 And KajyuFlg = 0) Then
            Get_SokuType_ORG = 0 '単壁
        ElseIf RNumA > 1 And (DanFlg = 0 And KajyuFlg = 0) Then
            Get_SokuType_ORG = 1 '函側壁・妻壁
        ElseIf RNumA = 1 And RNum1 = 1 And (DanFlg = 1 Or KajyuFlg = 1) Then
            Get_SokuType_ORG = 2 '単壁（断面変化）
        ElseIf RNumA > 1 And RNum1 = 1 And (DanFlg = 1 Or KajyuFlg = 1) Then
            Get_SokuType_ORG = 3 '函側壁・妻壁（断面変化）
        ElseIf RNumA = 1 And RNum1 > 1 And (DanFlg = 1 Or KajyuFlg = 1) Then
            Get_SokuType_ORG = 4 '単壁（変断面変化_多数）
        ElseIf RNumA > 1 And RNum1 > 1 And (DanFlg = 1 Or KajyuFlg = 1) Then
            Get_SokuType_ORG = 5 '函側壁・妻壁（変断面変化_多数）
        End If
    End Function


    'タイプ
    'Flg=0:通常
    'Flg=1:荷重ファイル出力用(荷重組合せなど)
    Function Get_SokuType(ByVal Flg As Integer) As Integer
        ' Assigning Nothing to an Integer gives 0.
        Get_SokuType = Nothing

        Dim DanFlg As Integer = 0
        Dim KajyuFlg As Integer = 0

        Dim SpanFlg_1 As Integer = 0


        '函体が堤軸方向に一定幅かの判定（デフォルトは1:Sw）
        If 函Sw = 1 Then
            ' When 函Sw is 1 and this switch is 0, the function returns 2 at once, skipping the
            ' span, section and load tests.
            If 堤頭函側壁省略Sw = 0 Then
                Get_SokuType = 2
                Exit Function
            End If

            ' Compares the first and last span from Get_Span with second argument 1. This expects
            ' RNum1 to be at least 1 so that index RNum1 - 1 is the last span. A difference above
            ' 0.0001 marks the layout as non-uniform.
            Dim SpanA_L As Double = Get_Span(0, 1)
            Dim SpanA_R As Double = Get_Span(RNum1 - 1, 1)
            If Math.Abs(SpanA_L - SpanA_R) > 0.0001 Then SpanFlg_1 = 1

            If 設計Sw = 0 Then
                If Math.Abs(CHakou(0, 0) - CHakou(0, 3)) > 0.00001 Then DanFlg = 1
            Else
                For j As Integer = 0 To 1
                    If Math.Abs(CHakou(j, 0) - CHakou(j, 3)) > 0.00001 Then DanFlg = 1
                Next j
            End If
            If 設計Sw = 0 Then
                For k As Integer = 0 To 3
                    If HCheck(k, 1, 1) > 0 Then
                        KajyuFlg = 1
                        Exit For
                    End If
                Next k
            Else
                For k As Integer = 0 To 7
                    If HCheck(k, 2, 1) > 0 Then
                        KajyuFlg = 1
                        Exit For
                    End If
                Next k
            End If
        End If

        '荷重ファイル出力の場合は、集約そのもの
        If Flg = 1 Then KajyuFlg = 0

        ' Any flag gives 2. Without flags, RNumA = 1 gives 0 and RNumA > 1 gives 1. For example,
        ' RNumA = 3 with equal end spans and no load hits gives 1.
        If RNumA = 1 And (DanFlg = 0 And KajyuFlg = 0 And SpanFlg_1 = 0) Then
            Get_SokuType = 0
        ElseIf RNumA > 1 And (DanFlg = 0 And KajyuFlg = 0 And SpanFlg_1 = 0) Then
            Get_SokuType = 1
        ElseIf DanFlg = 1 Or KajyuFlg = 1 Or SpanFlg_1 = 1 Then
            Get_SokuType = 2
        End If
    End Function
    ''' <summary>
    ''' Returns 1 when the first and last sizes differ by more than 0.001, otherwise 0. Sw = 0
    ''' checks RSzA against RNumA, and any other Sw checks RSz1 against RNum1. The relevant count
    ''' must be at least 1 for the last index to exist.
    ''' </summary>
    Function Get_SokuHasiTaisyo(ByVal Sw As Integer) As Integer

        Get_SokuHasiTaisyo = 0
        If Sw = 0 Then
            If Math.Abs(RSzA(0) - RSzA(RNumA - 1)) > 0.001 Then Get_SokuHasiTaisyo = 1
        Else
            If Math.Abs(RSz1(0) - RSz1(RNum1 - 1)) > 0.001 Then Get_SokuHasiTaisyo = 1
        End If

    End Function

    ''' <summary>
    ''' Resets the span and height flag arrays and recomputes them from RSzA, RSz1 and CHakou. It
    ''' assigns no return value, so it returns the Integer default of 0.
    ''' </summary>
    Function Get_SokuPattern() As Integer

        Dim i As Integer
        For i = 0 To 1
            SpanFlg(i) = 0
        Next i
        For i = 0 To 3
            HTaniKntFlg(i) = 0
            HTaniPrnFlg(i) = 0
        Next i

        ' Uses a 0.0001 tolerance, tighter than the 0.001 in Get_SokuHasiTaisyo. An end difference
        ' of 0.0005 therefore sets SpanFlg(0) but makes Get_SokuHasiTaisyo(0) return 0.
        SpanFlg(0) = 0
        If Math.Abs(RSzA(0) - RSzA(RNumA - 1)) > 0.0001 Then SpanFlg(0) = 1

        SpanFlg(1) = 0
        If Math.Abs(RSz1(0) - RSz1(RNum1 - 1)) > 0.0001 Then SpanFlg(1) = 1

        Dim S_Sw As Integer
        If 設計Sw = 0 Then
            S_Sw = 0
        Else
            S_Sw = 1
        End If
        ' Scans CHakou row 0 only when 設計Sw is 0, and rows 0 and 1 otherwise.
        For jj As Integer = 0 To S_Sw
            For j As Integer = 0 To 3
                Dim j11 As Integer = j
                ' Column 3 is read only when 係防Sw is 2 and 函Sw is 1. In every other case j = 3
                ' reuses column 0.
                If j = 3 And Not (係防Sw = 2 And 函Sw = 1) Then j11 = 0

                ' This flag is never cleared inside the loops, so over two rows it is set if
                ' either row's value exceeds 0.0001.
                If CHakou(jj, j11) > 0.0001 Then HTaniKntFlg(j) = 1

                HTaniPrnFlg(j) = HTaniKntFlg(j)

                ' In the same case where column 3 is not read, the print flag for j = 3 is
                ' replaced by SpanFlg(1). It is 1 only when the first and last RSz1 sizes differ.
                If j = 3 And Not (係防Sw = 2 And 函Sw = 1) Then
                    HTaniPrnFlg(j) = 0
                    If SpanFlg(1) = 1 Then
                        HTaniPrnFlg(j) = 1
                    End If
                End If
            Next j
        Next jj

    End Function

End Module
