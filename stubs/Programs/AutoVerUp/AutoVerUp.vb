' Stands for AutoVerUp.exe, the updater that 最新バージョンの確認 starts and waits for. The update server
' can't be had: it reports that no update is available and exits with 0, the code on which the
' caller carries on (3 would make it end the program for an update).
Module AutoVerUp
    Function Main() As Integer
        Console.WriteLine("最新バージョンです。更新はありません。")
        Return 0
    End Function
End Module
