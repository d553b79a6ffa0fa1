Public Class frmSplash

    ''' <summary>
    ''' The application framework shows this form while frmMain loads, and frmMain_Shown disposes
    ''' it. It shows the program's title and version as the main window's title does.
    ''' </summary>
    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "Ver." & My.Application.Info.Version.ToString(3)
    End Sub
End Class
