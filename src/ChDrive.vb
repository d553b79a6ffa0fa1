''' <summary>
''' ChDrive of the VB runtime throws for every path without a drive letter (Mono on Linux). This
''' one hands a drive letter on to it and does nothing otherwise.
''' </summary>
Module DriveShim
    Public Sub ChDrive(ByVal Drive As String)
        If Drive Like "[A-Za-z]:*" OrElse Drive Like "[A-Za-z]" Then Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
    End Sub
End Module
