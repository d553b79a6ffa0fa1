Imports System.Reflection

''' <summary>
''' Two members of VB's runtime that fail under Mono, each handed on to the runtime.
''' </summary>
Module VBRuntimeShim

    ''' <summary>
    ''' ChDrive throws for every path without a drive letter. This one hands a drive letter on and
    ''' does nothing otherwise.
    ''' </summary>
    Public Sub ChDrive(ByVal Drive As String)
        If Drive Like "[A-Za-z]:*" OrElse Drive Like "[A-Za-z]" Then Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
    End Sub

    ''' <summary>
    ''' Mono's runtime reads and writes Input, Output and Append files in UTF-8 whatever the locale,
    ''' where the program's own host uses the ANSI code page (Shift-JIS), as the .kv2 writer and the
    ''' 不等沈下 readers do with their StreamWriter/StreamReader. This one opens the file with the
    ''' runtime and gives its reader or writer the ANSI code page.
    ''' </summary>
    Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode, Optional ByVal Access As OpenAccess = OpenAccess.Default, Optional ByVal Share As OpenShare = OpenShare.Default, Optional ByVal RecordLength As Integer = -1)
        Microsoft.VisualBasic.FileSystem.FileOpen(FileNumber, FileName, Mode, Access, Share, RecordLength)
        If Mode <> OpenMode.Input AndAlso Mode <> OpenMode.Output AndAlso Mode <> OpenMode.Append Then Exit Sub
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim channel = GetType(FileSystem).GetMethod("GetChannelObj", BindingFlags.NonPublic Or BindingFlags.Static, Nothing, {GetType(Assembly), GetType(Integer)}, Nothing).Invoke(Nothing, {Assembly.GetExecutingAssembly(), FileNumber})
        Dim vb6File = channel.GetType().BaseType
        Dim stream = CType(vb6File.GetField("m_file", flags).GetValue(channel), System.IO.FileStream)
        Dim ansi = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage)
        vb6File.GetField("m_Encoding", flags).SetValue(channel, ansi)
        If Mode = OpenMode.Input Then
            vb6File.GetField("m_sr", flags).SetValue(channel, New System.IO.StreamReader(stream, ansi, False, 128))
        Else
            vb6File.GetField("m_sw", flags).SetValue(channel, New System.IO.StreamWriter(stream, ansi))
        End If
    End Sub
End Module
