' Loads an older sequential data file. It checks that the file exists, reads the leading version
' number, rejects versions below that range's minimum, and passes the open file number to one of
' two version-specific readers. It then reads the companion .Wkd file, which fills two-layer
' arrays in HensuCal and HensuForm.
Imports System.IO

Partial Module IO

    ''' <summary>
    ''' Linear search that returns the first index whose element equals Kei1. When nothing matches
    ''' it also returns 0, the same value as a match at index 0.
    ''' </summary>
    Public Function GetTekSoe(ByVal Kei1 As Integer, ByVal TekKei() As Integer) As Integer
        Dim Ki As Integer
        For Ki = 0 To TekKei.Length - 1 Step 1
            If Kei1 = TekKei(Ki) Then Return Ki
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns -1 when the file is missing and -2 when its version is too old; on -2 it closes the
    ''' file before returning.
    ''' </summary>
    Public Function DFileRead旧データ(DataFileDir As String, DataFileName As String, Optional ByVal WFlg As Integer = 0)
        Dim fileno As Integer, DataVer As Integer, WKDFileName As String

        If File.Exists(DataFileDir & DataFileName) = False Then
            MsgBox(DataFileDir & DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        fileno = FreeFile()
        Call Hensu.Syokika()

        FileOpen(fileno, DataFileDir & DataFileName, OpenMode.Input)
        '旧データを読み込む（シーケンシャルファイル）
        WKDFileName = DataFileDir & Path.GetFileNameWithoutExtension(DataFileName) & ".Wkd"

        Input(fileno, DataVer)  '１－１．データバージョンの読み込み
        ' 読み込み開始
        If DataVer < 50 Then
            If DataVer < HensuIO.OldFileVer1 Then
                MsgBox("旧データを保存したシステムが古いため読み込めません。" & vbCr & "一旦、旧システムの「ケーソン細部設計2Ver1.0.2以降」で開き、上書き保存をしてください。" & vbCr & "詳細はFAQのQ&A.機能－Q-03を参照してください。" & vbCr & "FAQは【ヘルプ】－【よくあるご質問(FAQ)】から遷移できます。", MsgBoxStyle.Information, "読み込みエラー")
                FileClose(fileno)
                Return -2
            End If
            DFileReadOld_1(fileno, DataVer)
            Call DFileReadWkd(WKDFileName)
        Else
            If DataVer < HensuIO.OldFileVer2 Then
                MsgBox("旧データを保存したシステムが古いため読み込めません。" & vbCr & "一旦、旧システムの「ケーソン細部設計2Ver1.0.2以降」で開き、上書き保存をしてください。" & vbCr & "詳細はFAQのQ&A.機能－Q-03を参照してください。" & vbCr & "FAQは【ヘルプ】－【よくあるご質問(FAQ)】から遷移できます。", MsgBoxStyle.Information, "読み込みエラー")
                FileClose(fileno)
                Return -2
            End If

            'データが50以上の場合
            DFileReadOld_2(fileno)

            Call DFileReadWkd(WKDFileName)
        End If
    End Function

    ''' <summary>
    ''' When the .Wkd file is absent, KPSw and HSSw stay 0, the arrays are untouched, and 0 is
    ''' returned either way.
    ''' </summary>
    Public Function DFileReadWkd(WKDFileName As String)
        ' Dan indices run from 0 to 82, so each block holds 83 rows.
        Dim MaxDanSu As Integer = 82  '必要段数
        Dim WKDFileFileNo As Integer
        Dim i As Integer, DSU As Integer, KSU As Integer

        WKDFileFileNo = FreeFile()
        HensuIO.KPSw = 0 : HensuIO.HSSw = 0

        '２．拡張子wkdファイル-----------------------------
        If Dir(WKDFileName) <> "" Then
            FileOpen(WKDFileFileNo, WKDFileName, OpenMode.Input)
            Input(WKDFileFileNo, HensuIO.KPSw) : Input(WKDFileFileNo, HensuIO.HSSw)
            ' Each row starts with a discarded line, then 27 values for each of 5 KSU: 9 each of
            ' TKR, HKK1 and HKK2. Reads must match the writer's order, or every later value
            ' shifts.
            For DSU = 0 To MaxDanSu
                LineInput(WKDFileFileNo)
                For KSU = 1 To 5
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.TKR(i, KSU, DSU, 0)) : Next i
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.HKK1(i, KSU, DSU, 0)) : Next i
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.HKK2(i, KSU, DSU, 0)) : Next i
                Next KSU
            Next DSU
            LineInput(WKDFileFileNo)
            For DSU = 0 To MaxDanSu
                LineInput(WKDFileFileNo)
                For KSU = 1 To 5
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuForm.STA(i, KSU, DSU, 0)) : Next i
                Next KSU
            Next DSU

            LineInput(WKDFileFileNo)
            ' Two Hokyou entries of four values each separate the layer-0 data from the layer-1
            ' data.
            For i = 1 To 2 : Input(WKDFileFileNo, HensuCal.Hokyou(i).Kin) : Input(WKDFileFileNo, HensuCal.Hokyou(i).S) : Input(WKDFileFileNo, HensuCal.Hokyou(i).Hon) : Input(WKDFileFileNo, HensuCal.Hokyou(i).αs) : Next i

            ' Layer 1 repeats the layer-0 layout with the last index set to 1.
            For DSU = 0 To MaxDanSu
                LineInput(WKDFileFileNo)
                For KSU = 1 To 5
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.TKR(i, KSU, DSU, 1)) : Next i
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.HKK1(i, KSU, DSU, 1)) : Next i
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuCal.HKK2(i, KSU, DSU, 1)) : Next i
                Next KSU
            Next DSU
            LineInput(WKDFileFileNo)
            For DSU = 0 To MaxDanSu
                LineInput(WKDFileFileNo)
                For KSU = 1 To 5
                    For i = 1 To 9 : Input(WKDFileFileNo, HensuForm.STA(i, KSU, DSU, 1)) : Next i
                Next KSU
            Next DSU

            FileClose(WKDFileFileNo)
        End If
        Return 0
    End Function


End Module
