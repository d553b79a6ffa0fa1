Public Class PrintTests
    ''' <summary>
    ''' 帳票印刷 (job 29): after a calculation, with a report file in the program folder, it starts
    ''' the viewer and returns once the viewer has exited, showing no box.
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
        TestApp.Answer(DialogResult.Cancel)     ' closes a box, should one open, instead of hanging
        Try
            f.帳票印刷ToolStripMenuItem.PerformClick()
            Assert.Equal(boxes, TestApp.Seen.Count)
        Finally
            TorveLio.KSSw = ks
            System.IO.File.Delete(pdt)
            If TestApp.Seen.Count = boxes Then
                Using unused As New Form : unused.ShowDialog() : End Using  ' takes the unused answer
            End If
        End Try
    End Sub
End Class
