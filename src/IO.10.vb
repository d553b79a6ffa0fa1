' Loads a table of records from a text data file into Tek, grouped into three columns counted by
' TekC. KSw and the numeric option in NewTekOpt.txt choose which file is read. Each record is
' filed by its first field, its two K values are put in order, and then each group is sorted by S.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module IO

    Public Function Get_TekData(ByVal KSw As Integer)
        Dim i, j, K As Integer
        Dim t As Integer
        Dim w As Integer
        Dim S As String
        Dim dummy As Object
        Dim At(4) As Object

        ' Counters are reset because they double as row indices for the fill below.
        For K = 1 To 3
            TekC(K) = 0
        Next K

        For i = 0 To 200
            For j = 0 To 3
                Tek(i, j).ini()
            Next j
        Next i

        K = FreeFile()

        If KSw = 0 Then


            S = APP_PATH & "\NewTekOpt.txt"
            If System.IO.File.Exists(S) Then
                FileOpen(K, S, OpenMode.Input)
                Input(K, dummy)
                FileClose(K)

                ' Any value above 0.1 selects a numbered file: a value of 2 opens NewTek2.Dat, and
                ' if that file is missing it falls back to NewTek.Dat.
                If dummy > 0.1 Then
                    SeaportSw = dummy
                Else
                    SeaportSw = 0
                End If
            Else
                SeaportSw = 0
            End If

            If SeaportSw < 0.1 Then
                S = APP_PATH & "\NewTek.Dat"
                If System.IO.File.Exists(S) Then
                    FileOpen(K, S, OpenMode.Input)
                Else
                    ' Without the default file nothing can load, so all files are closed and the
                    ' program ends.
                    MsgBox(S & "を開けません。移動または削除されている可能性があります" & vbCrLf & "プログラムを終了します", MsgBoxStyle.Critical, "読み込みエラー")
                    FileClose()
                    End
                End If
            ElseIf Dir(APP_PATH & "\NewTek" & CStr(SeaportSw) & ".Dat") <> "" Then
                FileOpen(K, APP_PATH & "\NewTek" & CStr(SeaportSw) & ".Dat", OpenMode.Input)
            Else
                FileOpen(K, APP_PATH & "\NewTek.Dat", OpenMode.Input)
            End If


        Else
            FileOpen(K, APP_PATH & "\NewTekTCVN.Dat", OpenMode.Input)
        End If

        ' Each record is four fields, and a first field of 999 ends the list, so that sentinel
        ' line is never stored.
        For j = 1 To 9999
            Input(K, At(1))
            Input(K, At(2))
            Input(K, At(3))
            Input(K, At(4))
            If At(1) = 999 Then Exit For

            ' A first field within 0.01 of 25 goes to group 1 and one within 0.01 of 20 goes to
            ' group 3; anything else, such as 30, goes to group 2.
            If (At(1) > 24.99) And (At(1) < 25.01) Then
                t = 1
            ElseIf (At(1) > 19.99) And (At(1) < 20.01) Then
                t = 3
            Else
                t = 2
            End If
            ' Counting up first means rows fill from index 1, leaving row 0 unused.
            TekC(t) = TekC(t) + 1
            Tek(TekC(t), t).K(1) = At(2)
            Tek(TekC(t), t).K(2) = At(3)
            Tek(TekC(t), t).S = At(4)

            ' When K(2) is nonzero the pair is swapped so K(1) holds the smaller value; a zero
            ' K(2) leaves the pair as read.
            If Tek(TekC(t), t).K(2) <> 0 Then
                If Tek(TekC(t), t).K(1) > Tek(TekC(t), t).K(2) Then
                    dummy = Tek(TekC(t), t).K(1)
                    Tek(TekC(t), t).K(1) = Tek(TekC(t), t).K(2)
                    Tek(TekC(t), t).K(2) = dummy
                End If
            End If

        Next j
        FileClose(K)

        Dim k_ As Integer
        ' An exchange sort puts each group in ascending S order, moving K(1), K(2) and S together.
        For k_ = 1 To 3 Step 1

            For j = 1 To TekC(k_) - 1
                For w = j + 1 To TekC(k_)
                    If Tek(j, k_).S > Tek(w, k_).S Then
                        dummy = Tek(j, k_).K(1)
                        Tek(j, k_).K(1) = Tek(w, k_).K(1)
                        Tek(w, k_).K(1) = dummy

                        dummy = Tek(j, k_).K(2)
                        Tek(j, k_).K(2) = Tek(w, k_).K(2)
                        Tek(w, k_).K(2) = dummy

                        dummy = Tek(j, k_).S
                        Tek(j, k_).S = Tek(w, k_).S
                        Tek(w, k_).S = dummy
                    End If
                Next w
            Next j

        Next k_

    End Function

End Module
