Option Explicit On

Partial Module IO

    ' Sw=1で読む節。ファイルバージョンは節の書式を決めるため読む
    Private ReadOnly 堤頭方向の節() As String = {"""▼▼ファイルバージョン▼▼""", """▼▼揚圧力▼▼""", """▼▼底版反力▼▼""", """▼▼波圧▼▼""", """▼▼疲労破壊▼▼"""}

    '============================
    '   重力式のデータ(*.ksn)をインポートする
    '   書式はデータファイルと同じ(DFileReadの節)。ファイルにない節は今の値のまま
    '   Sw=0:全ての節
    '   Sw=1:堤頭方向の外力のみ(揚圧力gYoP/gYoP2・底版反力gHanB・波圧gH_Soku の添字1、疲労破壊Hi_Item(1))
    '============================
    Sub KSNRead(ByVal FileName As String, ByVal Sw As Integer)
        ' Sw=0 reads every section straight into the live values.
        If Sw = 0 Then
            DFileRead(FileName, , , 0)
            Exit Sub
        End If

        '同じ節にある標準方向などの値を控える(構造体の配列は新しい領域に読ませる)
        Dim wYoSw As Integer = YoSw, wYoDaiSw As Integer = YoDaiSw, w疲労Sw As Integer = 疲労Sw
        ' Index 0 (and index 2 of gH_Soku) is copied out first, because DFileRead overwrites these
        ' arrays and only index 1 should change.
        Dim wYoP(,) As Double = gYoP.Clone(), wYoP2(,) As Double = gYoP2.Clone()
        Dim wYoKei1 = YoKei1.Clone(), wYoKei2 = YoKei2.Clone(), wHanK = gHanK.Clone(), wKeiKento = KeiKento.Clone()
        Dim wHanB(,) As HensuC.底版反力 = gHanB.Clone()
        Dim wCHakou = CHakou.Clone(), wK = K検討点.Clone(), wJ = J検討点.Clone()
        Dim wH(,) As HensuC.G波力 = gH_Soku.Clone()
        Dim wHi As HensuC.疲労事例集 = Hi_Item(0)
        ' The entries kept aside are reset before reading, so that leftover values cannot mix with
        ' what the file supplies.
        For i As Integer = 0 To 7
            gH_Soku(i, 0).ini()
            gH_Soku(i, 2).ini()
        Next
        Hi_Item(0).ini()

        DFileRead(FileName, , , 1)

        YoSw = wYoSw : YoDaiSw = wYoDaiSw : 疲労Sw = w疲労Sw
        YoKei1 = wYoKei1 : YoKei2 = wYoKei2 : gHanK = wHanK : KeiKento = wKeiKento
        CHakou = wCHakou : K検討点 = wK : J検討点 = wJ
        ' Only column 0 is put back, leaving column 1 with the imported values.
        For i As Integer = 0 To UBound(gYoP)
            gYoP(i, 0) = wYoP(i, 0)
            gYoP2(i, 0) = wYoP2(i, 0)
        Next
        For i As Integer = 0 To UBound(gHanB)
            gHanB(i, 0) = wHanB(i, 0)
        Next
        For i As Integer = 0 To 7
            gH_Soku(i, 0) = wH(i, 0)
            gH_Soku(i, 2) = wH(i, 2)
        Next
        Hi_Item(0) = wHi
    End Sub

End Module
