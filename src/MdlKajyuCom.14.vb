' Writes the design-load report for the slit section to a .pdt file in the application folder when
' SlitSw is nonzero: title, timestamp and header lines, then the body from Set_Slit_W.
Imports TorveLio.MdlCalTool
Imports TorveLio.MdlCalTool13
Imports TorveLio.HensuIO
Imports TorveLio.mdl変数IO設計条件外力
Partial Module MdlKajyuCom
    '-----------------------------------------------------------------------------
    'モジュール名   ：帳票データ作成(遊水部)
    'モジュール説明 ：帳票データ作成
    '-----------------------------------------------------------------------------
    Public Sub 帳票2Slit(ByVal OutFlg As Integer)
        Dim Kyo As Double
        Dim Kan As Double
        Dim KyoKeta As String = Nothing
        Dim KanKeta As String = Nothing

        ' Runs before the SlitSw check, so it executes even when no file is written.
        Call Set_KMKeta(Kyo, Kan, KyoKeta, KanKeta)

        If SlitSw <> 0 Then
            Dim SlitFn As Integer = FreeFile()
            ' Output mode overwrites any earlier file.
            FileOpen(SlitFn, APP_PATH & "\K21荷重Slit.pdt", OpenMode.Output)

            '設計荷重－遊水部
            PrintLine(SlitFn, "設計荷重－遊水部")

            PrintLine(SlitFn, CalTool.DateTimeforPrn2("K21荷重Slit.pdt"))

            PrintLine(SlitFn, "$M0 設計荷重－遊水部")
            PrintLine(SlitFn, "$1  L1.pfm")

            ' Writes to the open handle, so it must precede FileClose.
            Set_Slit_W(SlitFn)

            FileClose(SlitFn)
        End If
    End Sub
End Module
