Imports TorveLio

''' <summary>
''' Each test fills the globals with one value, writes chosen sections of them to a .ksn, refills
''' them with another value and reads the file back, so 1.5 afterwards came from the file and 7 was
''' left alone.
''' </summary>
Public Class KsnTests
    ''' <summary>Writes a .ksn in the ANSI code page (Shift-JIS), as its sibling program does.</summary>
    Private Shared Function WriteKsn(lines As IEnumerable(Of String)) As String
        ' GetTempFileName creates a unique empty file; only its name is reused with the .ksn
        ' extension, which WriteAllLines then creates or overwrites.
        Dim ksn = System.IO.Path.ChangeExtension(System.IO.Path.GetTempFileName(), ".ksn")
        System.IO.File.WriteAllLines(ksn, lines, System.Text.Encoding.GetEncoding(932))
        Return ksn
    End Function

    ''' <summary>The named sections (all with none named) of the current data, laid out by the program's data file writer.</summary>
    Private Shared Function Sections(ParamArray names As String()) As List(Of String)
        Dim full = System.IO.Path.GetTempFileName()
        DFileWrite_Stream(full)
        Dim keep As New List(Of String)
        Dim take = False
        For Each line In System.IO.File.ReadAllLines(full, Text.Encoding.GetEncoding("Shift-JIS"))
            ' A quoted header such as "▼▼波圧▼▼" trims to 波圧; take holds until the next header, so a
            ' kept section runs up to it, and lines before the first header are never kept.
            If line.StartsWith("""▼▼") Then take = names.Length = 0 OrElse names.Contains(line.Trim(""""c, "▼"c))
            If take Then keep.Add(line)
        Next
        Return keep
    End Function

    ''' <summary>Sets values in sections that hold both directions (index 0 standard, 1 head) and in others.</summary>
    Private Shared Sub SetSample(v As Double)
        ' Syokika comes first, so every value not set below is at its reset value both when it is
        ' written and when it is compared.
        Syokika()
        gH_Soku(0, 0).Iti(0) = v : gH_Soku(0, 1).Iti(0) = v : gH_Soku(0, 2).Iti(0) = v
        gYoP(0, 0) = v : gYoP(0, 1) = v
        gHanB(0, 0).Max = v : gHanB(0, 1).Max = v
        Hi_Item(0).Kn(2) = v : Hi_Item(1).Kn(2) = v
        YoSw = 1
        gDoH = v
        gKJotan = v
    End Sub

    <Fact>
    Public Sub Sw0_takes_every_section_in_the_file_and_keeps_the_rest()
        SetSample(1.5)
        ' Only these four sections go into the file; values asserted to stay at 7 afterwards, such
        ' as gHanB(0, 1).Max, are in none of them.
        Dim ksn = WriteKsn(Sections("ファイルバージョン", "波圧", "揚圧力", "動水圧"))
        SetSample(7)
        KSNRead(ksn, 0)
        Assert.Equal(1.5, gH_Soku(0, 0).Iti(0))
        Assert.Equal(1.5, gH_Soku(0, 2).Iti(0))
        Assert.Equal(1.5, gYoP(0, 0))
        Assert.Equal(1.5, gDoH)
        Assert.Equal(7.0, gHanB(0, 1).Max)
        Assert.Equal(7.0, gKJotan)
    End Sub

    <Fact>
    Public Sub Sw1_takes_only_the_head_direction_forces()
        SetSample(1.5)
        ' This file also carries 底版反力, 疲労破壊, 動水圧 and 寸法(1), yet switch 1 is expected to take only
        ' the index 1 values from it: gDoH and gKJotan stay at 7.
        Dim ksn = WriteKsn(Sections("ファイルバージョン", "波圧", "揚圧力", "底版反力", "疲労破壊", "動水圧", "寸法(1)"))
        SetSample(7)
        ' YoSw was written to the file as 1; setting it to 0 here shows that the head-only read
        ' leaves it unchanged.
        YoSw = 0
        KSNRead(ksn, 1)
        Assert.Equal(1.5, gH_Soku(0, 1).Iti(0))
        Assert.Equal(1.5, gYoP(0, 1))
        Assert.Equal(1.5, gHanB(0, 1).Max)
        Assert.Equal(1.5, Hi_Item(1).Kn(2))
        Assert.Equal(7.0, gH_Soku(0, 0).Iti(0))
        Assert.Equal(7.0, gH_Soku(0, 2).Iti(0))
        Assert.Equal(7.0, gYoP(0, 0))
        Assert.Equal(7.0, gHanB(0, 0).Max)
        Assert.Equal(7.0, Hi_Item(0).Kn(2))
        Assert.Equal(0, YoSw)
        Assert.Equal(7.0, gDoH)
        Assert.Equal(7.0, gKJotan)
    End Sub

    <Fact>
    Public Sub A_file_with_no_known_section_changes_nothing()
        SetSample(7)
        Dim ksn = WriteKsn({"""▼▼重力式の設定▼▼""", "1.5,波高", "2,周期"})
        ' Sections() with no names captures the whole data as lines; list equality compares them
        ' in order, once after each switch.
        Dim before = Sections()
        For Each sw In {0, 1}
            KSNRead(ksn, sw)
            Assert.Equal(before, Sections())
        Next
    End Sub
End Class
