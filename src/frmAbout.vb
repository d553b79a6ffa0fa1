Public Class frmAbout

    ''' <summary>
    ''' バージョン情報: the program's title and version, as the main window's title shows them.
    ''' OK (Button1) closes the box through its DialogResult.
    ''' </summary>
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "Ver." & My.Application.Info.Version.ToString(3)
    End Sub
End Class
