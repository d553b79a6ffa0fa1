' Stands for ViewAEC2007.exe, the report viewer that 帳票印刷 starts with "/NotEdit /PDTOPEN" and waits
' for. It prints the names of the .pdt report files in its folder (a folder given as an argument, or
' the working folder, which the program sets to its own) and exits.
Module ViewAEC2007
    Sub Main(args As String())
        Dim dir As String = System.IO.Directory.GetCurrentDirectory()
        For Each a In args
            If System.IO.Directory.Exists(a) Then dir = a
        Next
        For Each f In System.IO.Directory.GetFiles(dir).OrderBy(Function(s) s)
            If System.IO.Path.GetExtension(f).ToLower() = ".pdt" Then Console.WriteLine(System.IO.Path.GetFileName(f))
        Next
    End Sub
End Module
