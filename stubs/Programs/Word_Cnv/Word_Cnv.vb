' Stands for Word_Cnv.exe, which frmMain only looks for at start and never starts. It does nothing.
Module Word_Cnv
    Sub Main()
    End Sub
End Module
