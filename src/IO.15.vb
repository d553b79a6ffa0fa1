' Writes four shared arrays (YKA, CCC, DDD, ZTA) to a Shift-JIS CSV under APP_PATH, with one line
' for each index from 0 to 82, and compares two text files by their content. A dump from Write_d
' can be compared with an earlier one.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module IO
    Function Write_d() As Integer
        Dim FNo As String
        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim ll As Integer
        FNo = APP_PATH & "\check_d.csv"

        Try
            ' Passing False overwrites any existing check_d.csv instead of appending to it.
            Using sw = New System.IO.StreamWriter(FNo, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sw.WriteLine("""" & "▼▼YKA()▼▼" & """")
                ' Each row holds 9 x 5 x 2 = 90 values, and every value is followed by a comma.
                ' The row then ends with a quoted marker that carries ii.
                For ii = 0 To 82
                    For jj = 1 To 9
                        For kk = 1 To 5
                            For ll = 0 To 1
                                sw.Write(YKA(jj, kk, ii, ll))
                                sw.Write(",")
                            Next ll
                        Next kk
                    Next jj
                    sw.WriteLine("""" & "▽部材番号" & ii & "▽" & """")
                Next ii

                sw.WriteLine("""" & "▼▼CCC()▼▼" & """")
                ' Only two values per index here, so each CCC row has 2 commas before its marker.
                For ii = 0 To 82
                    For jj = 0 To 1
                        sw.Write(CCC(ii, jj))
                        sw.Write(",")
                    Next jj
                    sw.WriteLine("""" & "▽部材番号" & ii & "▽" & """")
                Next ii

                sw.WriteLine("""" & "▼▼DDD()▼▼" & """")
                For ii = 0 To 82
                    For jj = 0 To 1
                        sw.Write(DDD(ii, jj))
                        sw.Write(",")
                    Next jj
                    sw.WriteLine("""" & "▽部材番号" & ii & "▽" & """")
                Next ii

                sw.WriteLine("""" & "▼▼ZTA()▼▼" & """")
                For ii = 0 To 82
                    For jj = 1 To 9
                        For kk = 1 To 5
                            For ll = 0 To 1
                                sw.Write(ZTA(jj, kk, ii, ll))
                                sw.Write(",")
                            Next ll
                        Next kk
                    Next jj
                    sw.WriteLine("""" & "▽部材番号" & ii & "▽" & """")
                Next ii
            End Using
        Catch ex As Exception
            ' Any error, including a bad array index, stops the dump and returns -1. A partly
            ' written file may remain. On success the function returns the Integer default of 0.
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Reads both files whole as Shift-JIS text and returns 0 if they match or 1 if they don't. A
    ''' missing file throws, because nothing here catches it.
    ''' </summary>
    Function File比較(ByVal FNameA As String, ByVal FNameB As String) As Integer
        Dim mesA As String
        Dim mesB As String

        File比較 = 0

        Using sr = New System.IO.StreamReader(FNameA, System.Text.Encoding.GetEncoding("Shift-JIS"))
            mesA = sr.ReadToEnd()
        End Using

        Using sr = New System.IO.StreamReader(FNameB, System.Text.Encoding.GetEncoding("Shift-JIS"))
            mesB = sr.ReadToEnd()
        End Using

        ' Compares the whole text, so a difference anywhere gives 1 without showing where it is.
        If mesA <> mesB Then
            File比較 = 1
        End If

    End Function

End Module
