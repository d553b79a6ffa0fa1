Public Class PrintTests
    ''' <summary>
    ''' 帳票印刷 (job 29): after a calculation, with a report file in the program folder, it starts
    ''' the viewer and returns once the viewer has exited, showing no box but the save prompt.
    ''' </summary>
    <Fact>
    Public Sub Print_starts_the_viewer_and_returns_when_it_exits()
        Dim f = TestApp.Main()
        f.新規作成ToolStripMenuItem.PerformClick()     ' no unsaved data left by an earlier test: no save prompt
        Dim pdt = TorveLio.APP_PATH & "\K99帳票.pdt"
        System.IO.File.WriteAllText(pdt, "")
        Dim ks = TorveLio.KSSw
        TorveLio.KSSw = 1
        Dim boxes = TestApp.Seen.Count
        TestApp.ByTitle("保存確認") = DialogResult.No    ' input left changed by another test is not saved
        TestApp.Answer(DialogResult.Cancel)     ' closes another box, should one open, instead of hanging
        Dim others As Integer
        Try
            f.帳票印刷ToolStripMenuItem.PerformClick()
            others = TestApp.Seen.Skip(boxes).Count(Function(s) Not s.StartsWith("保存確認:"))
            Assert.Equal(0, others)
        Finally
            TestApp.ByTitle.Clear()
            TorveLio.KSSw = ks
            System.IO.File.Delete(pdt)
            If others = 0 Then
                Using unused As New Form : unused.ShowDialog() : End Using  ' takes the unused answer
            End If
        End Try
    End Sub

    ''' <summary>帳票印刷 refuses before a calculation, and after one when the program folder holds no report.</summary>
    <Fact>
    Public Sub Print_refuses_without_a_calculation_or_a_report()
        Dim f = TestApp.Main()
        Dim ks = TorveLio.KSSw
        TestApp.ByTitle("保存確認") = DialogResult.No
        Try
            TorveLio.KSSw = 0
            TestApp.Answer(DialogResult.OK)
            f.帳票印刷ToolStripMenuItem.PerformClick()
            Assert.StartsWith("帳票印刷:", TestApp.Seen.Last())
            TorveLio.KSSw = 1
            For Each pdt In System.IO.Directory.GetFiles(TorveLio.APP_PATH, "*.pdt") : System.IO.File.Delete(pdt) : Next
            TestApp.Answer(DialogResult.OK)
            f.帳票印刷ToolStripMenuItem.PerformClick()
            Assert.StartsWith("確認:", TestApp.Seen.Last())
        Finally
            TestApp.ByTitle.Clear()
            TorveLio.KSSw = ks
        End Try
    End Sub
End Class
