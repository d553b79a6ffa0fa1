' Writes the bending-moment summary sections (曲げモーメントの総括) for up to eight member groups to an open
' output file. For each group, six MoBody slots are filled from HensuCal.A1X, A1Y or A1Z according
' to Syu and handed, with four consecutive numbers and Syu, to M総括S1. A heading is then written
' and SokatuSDash is called with the first of those numbers. The local FirstSw makes the "$1
' L0.pfm" line appear only before the first section actually written. Four groups run only when
' Syu is not 3 and Get_SokuType(0) is 2 or more, and they print without a test; the other four
' always run but print only when ChkMo returns a positive count.
Partial Module MdlComM
#Region "断面力-曲げモーメントの総括図"
    ''' <summary>
    ''' Syu picks the source: 1 reads HensuCal.A1X and 2 reads A1Y. In the four always-run groups,
    ''' any other value reads A1Z. In the gated groups, any Syu other than 1 reads A1Y. PdtFno is
    ''' the file number passed to every PrintLine and to SokatuSDash.
    ''' </summary>
    Public Function M総括SDash(ByVal PdtFno As Integer, ByVal Syu As Integer)
        Dim i As Integer
        Dim FirstSw As Integer
        ' These constants index MsG. Most calls pass the same number as the third argument of A1X,
        ' A1Y or A1Z, so slot k usually holds item k of its source. Some A1Z calls and one A1Y
        ' call fetch items 4 and 5 instead.
        Const M0 As Integer = 0
        Const M1 As Integer = 1
        Const J0 As Integer = 2   '剛域面のｂM
        Const J1 As Integer = 3
        Const J0P As Integer = 4
        Const J1P As Integer = 5
        ' These are four consecutive numbers passed to M総括S1 for each group, and N1 alone also
        ' goes to SokatuSDash. In run order the groups use 1-4, 5-8, 25-28, 29-32, 9-12, 13-16,
        ' 17-20 and 21-24, so the numbers do not follow output order.
        Dim N1, N2, N3, N4 As Integer

        ' Every group reuses these six slots and resets them with ini() before refilling. This
        ' matters because the Syu = 3 branches fill only some slots, and stale values from the
        ' previous group would otherwise reach M総括S1 and ChkMo.
        Dim MsG(5) As HensuC.MoBody
        For i = 0 To 5
            MsG(i).ini()
        Next i
        ' A1x and A21x select the source for M0, M1, J0 and J1 and also feed H1Name and H2Name in
        ' the heading. A1y and A21y select the second source, which is read only into J0P and J1P.
        Dim A1x, A21x, A1y, A21y As Integer

        '単体ＢＭ
        FirstSw = 0
        A1x = 0
        A21x = 0
        A1y = 1
        A21y = 0
        ' The first group uses (0,0) for the main slots and (1,0) for J0P and J1P, with numbers
        ' 1-4.
        N1 = 1
        N2 = 2
        N3 = 3
        N4 = 4
        If Syu = 1 Then
            MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
        ElseIf Syu = 2 Then
            MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
        Else '付属
            ' When Syu is anything other than 1 or 2, only M1 is filled here, and M0 and all four
            ' J slots keep their ini() state.
            MsG(M1).Clone(HensuCal.A1Z(A1x, A21x, 1))
        End If
        ' M総括S1 runs for this group even when ChkMo later stops the output.
        Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
        ' The group is written only when ChkMo over all six slots returns more than zero.
        ' Otherwise there is no heading and no SokatuSDash call, and FirstSw keeps its value.
        If ChkMo(MsG, 6) > 0 Then 'Syu,1;X,2;y 3;付属
            ' FirstSw is still 0 only if no earlier group has been written, so this line opens the
            ' output once per call.
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            ' A Get_SokuType(0) of 0 or 1 gives H1Name(A1x) & H2Name(A21x). A value of 2 or more
            ' inserts H3Name(0) and puts the H2Name part in parentheses. A 設計Sw of 0 gives the $M2
            ' tag, and any other value gives $M3. For example, with Get_SokuType(0) = 2 and 設計Sw =
            ' 0 this group prints "$M2 " & H1Name(0) & H3Name(0) & "(" & H2Name(0) & ")
            ' 曲げモーメントの総括".
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H2Name(A21x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H2Name(A21x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H3Name(0) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H3Name(0) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
                End If
            End If
            ' SokatuSDash is called only after the heading lines and receives the file number, N1,
            ' Syu and the current FirstSw.
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            ' Once a section is written, FirstSw becomes nonzero, which suppresses the $1 line for
            ' every later group. A nonzero value left by SokatuSDash is kept as it is.
            If FirstSw = 0 Then FirstSw = 1
        End If
        '---<横1本b>--------------------------------------
        For i = 0 To 5
            MsG(i).ini()
        Next i

        ' The second group uses (0,1) for the main slots and (2,0) for J0P and J1P, with numbers
        ' 5-8.
        A1x = 0
        A21x = 1
        A1y = 2
        A21y = 0

        'b2本
        N1 = 5
        N2 = 6
        N3 = 7
        N4 = 8
        If Syu = 1 Then
            MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
        ElseIf Syu = 2 Then
            MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
        Else
            ' On the non-1, non-2 path this group fills M1, J0P and J1P. J0P and J1P take items 4
            ' and 5 of A1Z(2,0) rather than items 2 and 3.
            MsG(M1).Clone(HensuCal.A1Z(A1x, A21x, 1))
            MsG(J0P).Clone(HensuCal.A1Z(A1y, A21y, 4))
            MsG(J1P).Clone(HensuCal.A1Z(A1y, A21y, 5))
        End If
        Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
        ' This group uses the same ChkMo gate and heading rules as the first group, with A1x = 0
        ' and A21x = 1.
        If ChkMo(MsG, 6) > 0 Then 'Syu,1;X,2;y 3;付属
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm          ")
            End If
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H2Name(A21x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H2Name(A21x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H3Name(0) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H3Name(0) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
                End If
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If

        '---------------<中スラブ>------------------------
        'b2本
        If Syu <> 3 And Get_SokuType(0) >= 2 Then
            ' The third group runs only when Syu is not 3 and Get_SokuType(0) is at least 2. Its
            ' else branch therefore reads A1Y for any Syu other than 1.
            For i = 0 To 5
                MsG(i).ini()
            Next i
            ' This group uses (3,0) for the main slots and (1,1) for J0P and J1P, with numbers
            ' 25-28.
            A1x = 3
            A21x = 0
            A1y = 1
            A21y = 1
            N1 = 25
            N2 = 26
            N3 = 27
            N4 = 28
            If Syu = 1 Then
                MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
            Else
                MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
            End If


            ' Whatever M総括S1 produces here is written without a ChkMo test, so this section
            ' appears whenever the outer condition holds.
            Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            ' Because Get_SokuType(0) is already known to be 2 or more, the heading always carries
            ' H3Name(1) with H2Name in parentheses.
            If 設計Sw = 0 Then
                PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H3Name(1) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
            Else
                PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H3Name(1) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If
        'b2本
        If Syu <> 3 And Get_SokuType(0) >= 2 Then
            For i = 0 To 5
                MsG(i).ini()
            Next i
            ' The fourth group uses (3,1) for the main slots and (2,1) for J0P and J1P, with
            ' numbers 29-32.
            A1x = 3
            A21x = 1
            A1y = 2
            A21y = 1
            N1 = 29
            N2 = 30
            N3 = 31
            N4 = 32
            If Syu = 1 Then
                MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
            Else
                MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
                ' When Syu is not 1, J0P and J1P take items 4 and 5 of A1Y(2,1). When Syu is 1
                ' they take items 2 and 3 of A1X(2,1).
                MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 4))
                MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 5))
            End If


            ' As in the third group, output follows directly with no ChkMo test.
            Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            If 設計Sw = 0 Then
                PrintLine(PdtFno, "$M2 " & H1Name(A1x) & H3Name(1) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
            Else
                PrintLine(PdtFno, "$M3 " & H1Name(A1x) & H3Name(1) & "(" & H2Name(A21x) & ")  曲げモーメントの総括")
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If
        '-------------------------------------------------
        '側スラブ
        For i = 0 To 5
            MsG(i).ini()
        Next i

        ' The fifth group uses (1,0) for the main slots and (0,0) for J0P and J1P, with numbers
        ' 9-12. Its heading leaves out H2Name.
        A1x = 1
        A21x = 0
        A1y = 0
        A21y = 0
        N1 = 9
        N2 = 10
        N3 = 11
        N4 = 12
        If Syu = 1 Then
            MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
        ElseIf Syu = 2 Then
            MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
        Else
            ' On the non-1, non-2 path every slot except M0 is filled, all from items 1 to 3 of
            ' A1Z.
            MsG(M1).Clone(HensuCal.A1Z(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1Z(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1Z(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1Z(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Z(A1y, A21y, 3))
        End If
        Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
        If ChkMo(MsG, 6) > 0 Then 'Syu,1;X,2;y 3;付属
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            ' Headings for these side groups use H1Name alone. When Get_SokuType(0) is 2 or more,
            ' H3Name(0) follows in parentheses. For example, a nonzero 設計Sw gives "$M3 " &
            ' H1Name(1) & "(" & H3Name(0) & ")  曲げモーメントの総括".
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                End If
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If
        '側スラブ
        If Syu <> 3 And Get_SokuType(0) >= 2 Then
            For i = 0 To 5
                MsG(i).ini()
            Next i
            ' The sixth group uses (1,1) for the main slots and (3,0) for J0P and J1P, with
            ' numbers 13-16. It is gated like the third group and written without a ChkMo test.
            A1x = 1
            A21x = 1
            A1y = 3
            A21y = 0
            N1 = 13
            N2 = 14
            N3 = 15
            N4 = 16
            If Syu = 1 Then
                MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
            Else
                MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
            End If


            Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    ' The gated side groups put H3Name(1) in parentheses, where the ungated side
                    ' groups use H3Name(0).
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                End If
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If
        '---------------<側スラブ>------------------------
        For i = 0 To 5
            MsG(i).ini()
        Next i

        ' The seventh group uses (2,0) for the main slots and (0,1) for J0P and J1P, with numbers
        ' 17-20.
        A1x = 2
        A21x = 0
        A1y = 0
        A21y = 1
        'b2本
        N1 = 17
        N2 = 18
        N3 = 19
        N4 = 20
        If Syu = 1 Then
            MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
        ElseIf Syu = 2 Then
            MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
            MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
            MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
            MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
            MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
        Else
            MsG(M1).Clone(HensuCal.A1Z(A1x, A21x, 1))
            ' On the non-1, non-2 path, J0 and J1 take items 4 and 5 of A1Z(2,0), while J0P and
            ' J1P take items 2 and 3 of A1Z(0,1).
            MsG(J0).Clone(HensuCal.A1Z(A1x, A21x, 4))
            MsG(J1).Clone(HensuCal.A1Z(A1x, A21x, 5))
            MsG(J0P).Clone(HensuCal.A1Z(A1y, A21y, 2))
            MsG(J1P).Clone(HensuCal.A1Z(A1y, A21y, 3))
        End If
        Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
        ' This group is written only when ChkMo is positive and uses the same heading forms as the
        ' fifth group.
        If ChkMo(MsG, 6) > 0 Then 'Syu,1;X,2;y 3;付属
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "(" & H3Name(0) & ")  曲げモーメントの総括")
                End If
            End If
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If
        ' This block needs Syu other than 3 and Get_SokuType(0) of 2 or more, and is written
        ' without a ChkMo test.
        If Syu <> 3 And Get_SokuType(0) >= 2 Then
            For i = 0 To 5
                MsG(i).ini()
            Next i
            ' The eighth group uses (2,1) for the main slots and (3,1) for J0P and J1P, with
            ' numbers 21-24. It is the last section this function can write.
            A1x = 2
            A21x = 1
            A1y = 3
            A21y = 1
            N1 = 21
            N2 = 22
            N3 = 23
            N4 = 24
            If Syu = 1 Then
                MsG(M0).Clone(HensuCal.A1X(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1X(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1X(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1X(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1X(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1X(A1y, A21y, 3))
            Else
                MsG(M0).Clone(HensuCal.A1Y(A1x, A21x, 0))
                MsG(M1).Clone(HensuCal.A1Y(A1x, A21x, 1))
                MsG(J0).Clone(HensuCal.A1Y(A1x, A21x, 2))
                MsG(J1).Clone(HensuCal.A1Y(A1x, A21x, 3))
                MsG(J0P).Clone(HensuCal.A1Y(A1y, A21y, 2))
                MsG(J1P).Clone(HensuCal.A1Y(A1y, A21y, 3))
            End If


            Call M総括S1(MsG(M0), MsG(M1), MsG(J0), MsG(J1), MsG(J0P), MsG(J1P), N1, N2, N3, N4, Syu)
            If FirstSw = 0 Then
                PrintLine(PdtFno, "$1  L0.pfm")
            End If
            If Get_SokuType(0) <= 1 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "  曲げモーメントの総括")
                End If
            Else
                If 設計Sw = 0 Then
                    PrintLine(PdtFno, "$M2 " & H1Name(A1x) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                Else
                    PrintLine(PdtFno, "$M3 " & H1Name(A1x) & "(" & H3Name(1) & ")  曲げモーメントの総括")
                End If
            End If
            ' FirstSw is local, so each new call to M総括SDash starts again with the $1 line
            ' pending.
            Call SokatuSDash(PdtFno, N1, Syu, FirstSw)
            If FirstSw = 0 Then FirstSw = 1
        End If

    End Function
#End Region

End Module
