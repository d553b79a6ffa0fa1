' Writes up to eight bending-moment summary diagrams to the already open file numbered PdtFno, one
' per member group. Each group follows the same steps. It resets the seven MoBody buffers in Smd
' and copies into them results from A1X (Syu 1 or 3) or A1Y (Syu 2 or 4), taken at the indices
' held in ICnt/iNo and JCnt/jNo. It then passes the buffers, four consecutive index numbers and
' Syu to M総括S1_2007. Finally it writes a plotter header line and a title line, and calls
' SokatuSDash with the first of those index numbers. Four groups run only when Get_SokuType(0) is
' 2 or more, and the local dM keeps the "$1  L0.pfm" line to the first diagram written in the
' call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module MdlComM
    '        ************************************************************************************************
    '        *     総括モーメント図  S2007  　　'ver2.1.0 modify 12/04/13    (2008/05/07)
    '        ************************************************************************************************
    Public Function M総括S2007(ByVal PdtFno As Integer, ByVal Syu As Integer) As Object

        ' Seven working buffers, Smd(0) to Smd(6), are refilled for every group. For Syu 1 and 2,
        ' slots 0 to 4 come from the group's first source (ICnt, iNo) and slots 5 and 6 come from
        ' a second source (JCnt, jNo).
        Dim Smd(6) As HensuC.MoBody
        Dim ICnt As Integer
        Dim JCnt As Integer
        ' Starts at the Integer default of 0 and is set to 1 after the first diagram is written.
        ' That makes it a once-per-call flag for the "$1  L0.pfm" header line, shared by all eight
        ' groups.
        Dim dM As Integer
        Dim iNo As Integer
        Dim jNo As Integer
        Dim Idx As Integer
        Dim Idy As Integer
        Dim Idm As Integer
        Dim Dig As Integer
        Dim fNo As Integer

        Dim i As Integer

        ' PrintLine and SokatuSDash write to this file number, so the caller must have opened it
        ' for output before calling.
        fNo = PdtFno

        ' Each group calls ini on all seven bodies before cloning. For Syu 3 or 4 only Smd(0) is
        ' cloned afterwards, so slots 1 to 6 reach M総括S1_2007 and ChkMo in whatever state ini left
        ' them, not holding the previous group's data.
        For i = 0 To 6 '              'Modify 1.5.1.0 2011.11.21
            Smd(i).ini()
        Next i
        '縦手すり桁フランジ応力
        ICnt = 0
        JCnt = 1
        iNo = 0     '応力パターン
        jNo = 0     '応力パターン

        ' Idx, Idy, Idm and Dig are always four consecutive numbers, and each group has its own
        ' set: 1, 5, 25, 29, 9, 13, 17 and 21 in the order the groups run. Only Idx is passed on
        ' to SokatuSDash.
        Idx = 1
        Idy = 2
        Idm = 3
        Dig = 4

        ' For Syu 1, with ICnt=0, iNo=0, JCnt=1 and jNo=0, this loads Smd(0..4) from A1X(0,0,0),
        ' A1X(0,0,1), A1X(0,0,2), A1X(0,0,3) and A1X(0,0,6), and Smd(5) and Smd(6) from A1X(1,0,2)
        ' and A1X(1,0,3). Syu 2 reads the same positions from A1Y.
        If Syu = 1 Then
            Smd(0).Clone(A1X(ICnt, iNo, 0))
            Smd(1).Clone(A1X(ICnt, iNo, 1))
            Smd(2).Clone(A1X(ICnt, iNo, 2))
            Smd(3).Clone(A1X(ICnt, iNo, 3))
            Smd(4).Clone(A1X(ICnt, iNo, 6))
            Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1X(JCnt, jNo, 3))
        ElseIf Syu = 2 Then
            Smd(0).Clone(A1Y(ICnt, iNo, 0))
            Smd(1).Clone(A1Y(ICnt, iNo, 1))
            Smd(2).Clone(A1Y(ICnt, iNo, 2))
            Smd(3).Clone(A1Y(ICnt, iNo, 3))
            Smd(4).Clone(A1Y(ICnt, iNo, 6))
            Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1Y(JCnt, jNo, 3))
        ElseIf Syu = 3 Then
            ' For Syu 3 and 4 only one body is taken: A1X slot 7 for Syu 3, A1Y slot 6 for Syu 4.
            ' The second source is not read at all.
            Smd(0).Clone(A1X(ICnt, iNo, 7))
        ElseIf Syu = 4 Then
            Smd(0).Clone(A1Y(ICnt, iNo, 6))
        End If
        ' The same Idx..Dig numbers and the same Syu are given to this call and then to
        ' SokatuSDash below. Changing one call's Idx without changing the other breaks the link
        ' between them.
        M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図

        '========== プリントアウト部分 ========================                             'Modify 1.5.1.0 2011.11.21
        If ChkMo(Smd, 6) > 0 Then

            '        '###2018/01/21　プロッター出力ヘッダーの条件見直し      (ComFunc.vb)------------------------------------------------------------------------------------------------

            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            ' A Get_SokuType(0) of 0 or 1 gives a title built from H1Name and H2Name. A value of 2
            ' or more inserts H3Name(0) and puts the H2Name part in parentheses.
            If Get_SokuType(0) <= 1 Then
                '###2018/01/21　プロッター出力ヘッダーの条件見直し      (ComFunc.vb)---(ここまで)-----------------------------------------------------------------------------------

                If 設計Sw = 0 Then
                    ' The title line starts with "$M2 " when 設計Sw is 0 and with "$M3 " for any
                    ' other value. This choice is repeated in every group.
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & H2Name(iNo) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & H2Name(iNo) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & H3Name(0) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & H3Name(0) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
                End If
            End If
            ' Runs only when ChkMo over the whole Smd array with 6 gives a positive result. When
            ' it does not, this group writes nothing and leaves dM untouched, so the header line
            ' can still appear with a later group.
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            ' After the first diagram is written, the following groups skip the "$1  L0.pfm" line.
            If dM = 0 Then dM = 1
        End If

        '----------追加(支柱分類対応）           ------------------------------------------------------------------------------------------------------------------------------------------------
        '縦手すり子柱フランジ応力                   'Modify 1.5.1.0 2011.11.21
        For i = 0 To 6
            Smd(i).ini()
        Next i
        ' Second group: the first source is row 0 with pattern 1, and the second source is row 2
        ' with pattern 0. The loading and printing steps are the same as in the first group.
        ICnt = 0
        JCnt = 2
        iNo = 1     '応力パターン
        jNo = 0     '応力パターン

        ' This group uses index numbers 5 to 8. It is the second group to run, although the 9 to
        ' 24 range belongs to groups that run later.
        Idx = 5
        Idy = 6
        Idm = 7
        Dig = 8


        If Syu = 1 Then
            Smd(0).Clone(A1X(ICnt, iNo, 0))
            Smd(1).Clone(A1X(ICnt, iNo, 1))
            Smd(2).Clone(A1X(ICnt, iNo, 2))
            Smd(3).Clone(A1X(ICnt, iNo, 3))
            Smd(4).Clone(A1X(ICnt, iNo, 6))
            Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1X(JCnt, jNo, 3))
        ElseIf Syu = 2 Then
            Smd(0).Clone(A1Y(ICnt, iNo, 0))
            Smd(1).Clone(A1Y(ICnt, iNo, 1))
            Smd(2).Clone(A1Y(ICnt, iNo, 2))
            Smd(3).Clone(A1Y(ICnt, iNo, 3))
            Smd(4).Clone(A1Y(ICnt, iNo, 6))
            Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1Y(JCnt, jNo, 3))
        ElseIf Syu = 3 Then
            Smd(0).Clone(A1X(ICnt, iNo, 7))
        Else
            Smd(0).Clone(A1Y(ICnt, iNo, 6))
        End If

        M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図

        '========== プリントアウト部分 ========================= 
        If ChkMo(Smd, 6) > 0 Then

            ' This header literal has trailing spaces, which the other groups' header lines do not
            ' have. The written line is therefore longer here.
            If dM = 0 Then
                '###2018/01/21　プロッター出力ヘッダーの条件見直し      (ComFunc.vb)------------------------------------------------------------------------------------------------
                PrintLine(fNo, "$1  L0.pfm          ")
                '###2018/01/21　プロッター出力ヘッダーの条件見直し      (ComFunc.vb)---(ここまで)-----------------------------------------------------------------------------------

            End If

            ' Gives the same choice between two title forms as the first group, with H3Name(0)
            ' used when Get_SokuType(0) is 2 or more.
            If Get_SokuType(0) <= 1 Then

                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & H2Name(iNo) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & H2Name(iNo) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & H3Name(0) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & H3Name(0) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
                End If
            End If

            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
        End If
        '----------追加(支柱分類対応）           '----------------------------------------------------------------------------------------------------------------------------------------------------------------
        If Get_SokuType(0) >= 2 Then

            '縦手すり子柱スキンプレート応力
            For i = 0 To 6 '                'Modify 1.5.1.0 2011.11.21
                Smd(i).ini()
            Next i
            ' Runs only when Get_SokuType(0) is 2 or more. The first source is row 3 with pattern
            ' 0, and the second is row 1 with pattern 1.
            ICnt = 3
            JCnt = 1
            iNo = 0     '応力パターン
            jNo = 1     '応力パターン

            ' This group uses index numbers 25 to 28. It runs third, between the 5 to 8 group and
            ' the 29 to 32 group.
            Idx = 25
            Idy = 26
            Idm = 27
            Dig = 28


            If Syu = 1 Then
                Smd(0).Clone(A1X(ICnt, iNo, 0))
                Smd(1).Clone(A1X(ICnt, iNo, 1))
                Smd(2).Clone(A1X(ICnt, iNo, 2))
                Smd(3).Clone(A1X(ICnt, iNo, 3))
                Smd(4).Clone(A1X(ICnt, iNo, 6))
                Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1X(JCnt, jNo, 3))
            ElseIf Syu = 2 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 0))
                Smd(1).Clone(A1Y(ICnt, iNo, 1))
                Smd(2).Clone(A1Y(ICnt, iNo, 2))
                Smd(3).Clone(A1Y(ICnt, iNo, 3))
                Smd(4).Clone(A1Y(ICnt, iNo, 6))
                Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1Y(JCnt, jNo, 3))
            ElseIf Syu = 3 Then
                Smd(0).Clone(A1X(ICnt, iNo, 7))
            Else
                Smd(0).Clone(A1Y(ICnt, iNo, 6))
            End If

            ' This group has no ChkMo test, so once Get_SokuType(0) is 2 or more it always writes
            ' its header, title and diagram, even when the loaded bodies are empty.
            M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図

            '========== プリントアウト部分 ========================= 

            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            ' No Get_SokuType test is needed for the title because the enclosing If already
            ' requires 2 or more. The title therefore always uses H3Name(1), not H3Name(0).
            If 設計Sw = 0 Then
                PrintLine(fNo, "$M2 " & H1Name(ICnt) & H3Name(1) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
            Else
                PrintLine(fNo, "$M3 " & H1Name(ICnt) & H3Name(1) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
            End If
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
        End If
        '----------追加(支柱分類対応）           ----------------------------------------------------------------------------------------------------------------------------------------------------
        If Get_SokuType(0) >= 2 Then
            'S2007V088
            '縦手すり支柱スキンプレート溶接継手応力
            For i = 0 To 6 '                        'Modify 1.5.1.0 2011.11.21
                Smd(i).ini()
            Next i
            ' Also needs Get_SokuType(0) to be 2 or more. The first source is row 3 with pattern
            ' 1, and the second is row 2 with pattern 1, so it shares ICnt 3 with the previous
            ' group but uses the other pattern.
            ICnt = 3
            JCnt = 2
            iNo = 1     '応力パターン
            jNo = 1     '応力パターン

            ' This group uses index numbers 29 to 32, the highest set in this function.
            Idx = 29
            Idy = 30
            Idm = 31
            Dig = 32

            ' Syu 3 and 4 are tested explicitly here. A Syu outside 1 to 4 leaves every slot as
            ' ini left it.
            If Syu = 1 Then
                Smd(0).Clone(A1X(ICnt, iNo, 0))
                Smd(1).Clone(A1X(ICnt, iNo, 1))
                Smd(2).Clone(A1X(ICnt, iNo, 2))
                Smd(3).Clone(A1X(ICnt, iNo, 3))
                Smd(4).Clone(A1X(ICnt, iNo, 6))
                Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1X(JCnt, jNo, 3))
            ElseIf Syu = 2 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 0))
                Smd(1).Clone(A1Y(ICnt, iNo, 1))
                Smd(2).Clone(A1Y(ICnt, iNo, 2))
                Smd(3).Clone(A1Y(ICnt, iNo, 3))
                Smd(4).Clone(A1Y(ICnt, iNo, 6))
                Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1Y(JCnt, jNo, 3))
            ElseIf Syu = 3 Then
                Smd(0).Clone(A1X(ICnt, iNo, 7))
            ElseIf Syu = 4 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 6))
            End If

            M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図

            '========== プリントアウト部分 ========================= 

            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            If 設計Sw = 0 Then
                PrintLine(fNo, "$M2 " & H1Name(ICnt) & H3Name(1) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
            Else
                PrintLine(fNo, "$M3 " & H1Name(ICnt) & H3Name(1) & "(" & H2Name(iNo) & ")  曲げモーメントの総括")
            End If
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
            '----------------------------------------------------------------------------------
            '----------追加(支柱分類対応）           ----------------------------------------------------------------------------------------------------------------------------------------------------

        End If
        '横手すり・戸、桁フランジ応力、中間応力図

        '----------追加(支柱分類対応）           ----------------------------------------------------------------------------------------------------------------------------------------------------
        For i = 0 To 6 '                    'Modify 1.5.1.0 2011.11.21
            Smd(i).ini()
        Next i
        ' First horizontal-member group: the first source is row 1 with pattern 0, and the second
        ' is row 0 with pattern 0. It runs for every Get_SokuType value.
        ICnt = 1
        JCnt = 0
        iNo = 0     '応力パターン
        jNo = 0     '応力パターン

        ' This group uses index numbers 9 to 12.
        Idx = 9
        Idy = 10
        Idm = 11
        Dig = 12


        If Syu = 1 Then
            Smd(0).Clone(A1X(ICnt, iNo, 0))
            Smd(1).Clone(A1X(ICnt, iNo, 1))
            Smd(2).Clone(A1X(ICnt, iNo, 2))
            Smd(3).Clone(A1X(ICnt, iNo, 3))
            Smd(4).Clone(A1X(ICnt, iNo, 6))
            Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1X(JCnt, jNo, 3))
        ElseIf Syu = 2 Then
            Smd(0).Clone(A1Y(ICnt, iNo, 0))
            Smd(1).Clone(A1Y(ICnt, iNo, 1))
            Smd(2).Clone(A1Y(ICnt, iNo, 2))
            Smd(3).Clone(A1Y(ICnt, iNo, 3))
            Smd(4).Clone(A1Y(ICnt, iNo, 6))
            Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1Y(JCnt, jNo, 3))
        ElseIf Syu = 3 Then
            Smd(0).Clone(A1X(ICnt, iNo, 7))
        Else
            ' In this group any Syu other than 1, 2 or 3 reaches this branch and loads A1Y slot 6
            ' into Smd(0).
            Smd(0).Clone(A1Y(ICnt, iNo, 6))
        End If

        M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図

        '========== プリントアウト部分 ========================= 
        If ChkMo(Smd, 6) > 0 Then

            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            If Get_SokuType(0) <= 1 Then

                If 設計Sw = 0 Then
                    ' Horizontal-member titles leave out H2Name. For Get_SokuType(0) of 2 or more,
                    ' only H3Name in parentheses follows H1Name.
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                End If
            End If
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
        End If
        ' Runs only when Get_SokuType(0) is 2 or more. Per the comment below it, this summary is
        ' printed under the horizontal-member intermediate stress heading to fit the paper layout.
        ' It has no ChkMo test.
        If Get_SokuType(0) >= 2 Then
            '------ 2007.10 要望 -----------------------------------------------------------------------------
            '要望順では側壁附着の本来は縦桁フランジとするが、用紙の都合により横桁中間応力の
            '総括として出力する
            For i = 0 To 6 '                'Modify 1.5.1.0 2011.11.21
                Smd(i).ini()
            Next i
            ' Same ICnt as the previous group but pattern 1. The second source is row 3 with
            ' pattern 0.
            ICnt = 1
            JCnt = 3
            iNo = 1     '応力パターン
            jNo = 0     '応力パターン

            ' This group uses index numbers 13 to 16.
            Idx = 13
            Idy = 14
            Idm = 15
            Dig = 16


            If Syu = 1 Then
                Smd(0).Clone(A1X(ICnt, iNo, 0))
                Smd(1).Clone(A1X(ICnt, iNo, 1))
                Smd(2).Clone(A1X(ICnt, iNo, 2))
                Smd(3).Clone(A1X(ICnt, iNo, 3))
                Smd(4).Clone(A1X(ICnt, iNo, 6))
                Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1X(JCnt, jNo, 3))
            ElseIf Syu = 2 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 0))
                Smd(1).Clone(A1Y(ICnt, iNo, 1))
                Smd(2).Clone(A1Y(ICnt, iNo, 2))
                Smd(3).Clone(A1Y(ICnt, iNo, 3))
                Smd(4).Clone(A1Y(ICnt, iNo, 6))
                Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1Y(JCnt, jNo, 3))
            ElseIf Syu = 3 Then
                Smd(0).Clone(A1X(ICnt, iNo, 7))
            Else
                Smd(0).Clone(A1Y(ICnt, iNo, 6))
            End If

            M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図
            '========== プリントアウト部分 ========================= 
            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            If Get_SokuType(0) <= 1 Then

                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                End If
            End If
            ' Here the title comes from the H3Name(1) branch, because the enclosing If has already
            ' required Get_SokuType(0) to be 2 or more.
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
        End If

        '横手すり・子柱スキンプレート応質
        For i = 0 To 6 '       'Modify 1.5.1.0 2011.11.21
            Smd(i).ini()
        Next i
        ' The first source is row 2 with pattern 0, and the second is row 0 with pattern 1. This
        ' group runs for every Get_SokuType value and is guarded by ChkMo.
        ICnt = 2
        JCnt = 0
        iNo = 0     '応力パターン
        jNo = 1     '応力パターン

        ' This group uses index numbers 17 to 20.
        Idx = 17
        Idy = 18
        Idm = 19
        Dig = 20


        If Syu = 1 Then
            Smd(0).Clone(A1X(ICnt, iNo, 0))
            Smd(1).Clone(A1X(ICnt, iNo, 1))
            Smd(2).Clone(A1X(ICnt, iNo, 2))
            Smd(3).Clone(A1X(ICnt, iNo, 3))
            Smd(4).Clone(A1X(ICnt, iNo, 6))
            Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1X(JCnt, jNo, 3))
        ElseIf Syu = 2 Then
            Smd(0).Clone(A1Y(ICnt, iNo, 0))
            Smd(1).Clone(A1Y(ICnt, iNo, 1))
            Smd(2).Clone(A1Y(ICnt, iNo, 2))
            Smd(3).Clone(A1Y(ICnt, iNo, 3))
            Smd(4).Clone(A1Y(ICnt, iNo, 6))
            Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
            Smd(6).Clone(A1Y(JCnt, jNo, 3))
        ElseIf Syu = 3 Then
            Smd(0).Clone(A1X(ICnt, iNo, 7))
        Else
            Smd(0).Clone(A1Y(ICnt, iNo, 6))
        End If
        ' The summary call is made before the ChkMo test. M総括S1_2007 therefore runs even when
        ' nothing is printed afterwards.
        M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図
        If ChkMo(Smd, 6) > 0 Then

            '========== プリントアウト部分 ========================= 

            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            If Get_SokuType(0) <= 1 Then

                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                End If
            End If

            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            If dM = 0 Then dM = 1
        End If
        ' This last group needs Get_SokuType(0) to be 2 or more. The first source is row 2 with
        ' pattern 1, and the second is row 3 with pattern 1.
        If Get_SokuType(0) >= 2 Then
            '横手すり・支柱スキンプレート応質'ver2.1.0 add 12/04/13

            For i = 0 To 6 ' '     'Modify 1.5.1.0 2011.11.21
                Smd(i).ini()
            Next i
            ICnt = 2
            JCnt = 3
            iNo = 1     '応力パターン
            jNo = 1     '応力パターン

            ' This group uses index numbers 21 to 24, which completes the 1 to 32 range used by
            ' the eight groups.
            Idx = 21
            Idy = 22
            Idm = 23
            Dig = 24


            If Syu = 1 Then
                Smd(0).Clone(A1X(ICnt, iNo, 0))
                Smd(1).Clone(A1X(ICnt, iNo, 1))
                Smd(2).Clone(A1X(ICnt, iNo, 2))
                Smd(3).Clone(A1X(ICnt, iNo, 3))
                Smd(4).Clone(A1X(ICnt, iNo, 6))
                Smd(5).Clone(A1X(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1X(JCnt, jNo, 3))
            ElseIf Syu = 2 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 0))
                Smd(1).Clone(A1Y(ICnt, iNo, 1))
                Smd(2).Clone(A1Y(ICnt, iNo, 2))
                Smd(3).Clone(A1Y(ICnt, iNo, 3))
                Smd(4).Clone(A1Y(ICnt, iNo, 6))
                Smd(5).Clone(A1Y(JCnt, jNo, 2)) '曲げモーメント
                Smd(6).Clone(A1Y(JCnt, jNo, 3))
            ElseIf Syu = 3 Then
                Smd(0).Clone(A1X(ICnt, iNo, 7))
            ElseIf Syu = 4 Then
                Smd(0).Clone(A1Y(ICnt, iNo, 6))
            End If
            M総括S1_2007(Smd(0), Smd(1), Smd(2), Smd(3), Smd(4), Smd(5), Smd(6), Idx, Idy, Idm, Dig, Syu) '総括図
            '========== プリントアウト部分 ========================= 
            If dM = 0 Then PrintLine(fNo, "$1  L0.pfm")
            If Get_SokuType(0) <= 1 Then

                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(fNo, "$M2 " & H1Name(ICnt) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                Else
                    PrintLine(fNo, "$M3 " & H1Name(ICnt) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                End If
            End If
            ' This group is written without a ChkMo test. Its title uses H3Name(1) because
            ' Get_SokuType(0) is at least 2 inside this block.
            SokatuSDash(fNo, Idx, Syu, dM) '総括図の出力
            ' Setting dM here has no further effect, since no group follows. The Function never
            ' assigns a return value, so callers receive Nothing.
            If dM = 0 Then dM = 1
        End If
        '2015/04/07,ver4.10.1.0 以下　メソッド名S1_2を総括S1_2007に修正-----

    End Function

End Module
