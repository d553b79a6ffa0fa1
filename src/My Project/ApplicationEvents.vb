Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Sets what frmMain reads before its Load: the program folder, the version shown in the
        ''' title and the start-up version-check switch saved at close. With the switch on, the
        ''' updater runs as 最新バージョンの確認 runs it.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            APP_PATH = GetAppPath()
            SystemVer = My.Application.Info.Version.ToString(3)
            g_VerCheckFlag = CBool(GetSetting("WKST5X", "Settings", "VerCheckFlag", "False"))
            If g_VerCheckFlag Then
                ChDir(APP_PATH)
                Using proc As Process = Process.Start("AutoVerUp.exe")
                    proc.WaitForExit()
                    ' 3: the updater asks this program to end.
                    If proc.ExitCode = 3 Then e.Cancel = True
                End Using
            End If
        End Sub
    End Class
End Namespace
