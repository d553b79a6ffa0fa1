Imports TorveLio

''' <summary>
''' Both tests depend on the first TestApp.Main start running with no licence; later calls only
''' return the same window.
''' </summary>
Public Class LicenceTests
    <Fact>
    Public Sub Unlicensed_start_offers_registration_and_disables_saving()
        Dim f = TestApp.Main()
        ' Seen keeps every box since that first start, so the licence question is found whichever
        ' test started the program.
        Dim ask = TestApp.Seen.FindIndex(Function(s) s.StartsWith("ライセンス認証:"))
        Assert.True(ask >= 0)
        Assert.True(TestApp.Seen.FindIndex(ask, Function(s) s.StartsWith("ユーザー登録:")) > ask)
        Assert.False(f.上書き保存ToolStripMenuItem.Enabled)
        Assert.False(f.上書き保存ToolStripButton.Enabled)
        Assert.False(f.名前を付けて保存ToolStripMenuItem.Enabled)
        Assert.True(f.新規作成ToolStripMenuItem.Enabled)
        Assert.Equal(0, HensuIO.ProSw)
    End Sub

    <Fact>
    Public Sub Registration_without_a_key_is_refused()
        TestApp.Main()
        Dim dlg = TorveLio.My.Forms.FrmSrial
        Dim keyFile = GetAppPath() & "\AECPRO.KEY"
        Try
            dlg.Show()
            dlg.RdoMode2.Checked = True
            dlg.TxtSrial.Text = StrDup(12, "0")
            ' Queued before the click, because the error box opens modally inside PerformClick and
            ' would block it.
            TestApp.Answer(DialogResult.OK)
            dlg.OK_Button.PerformClick()
            Assert.StartsWith("認証エラー:", TestApp.Seen.Last())
            Assert.Equal(-1, CInt(SP_MODE))
            ' The refusal is expected to write -1 on the key file's second line; Finally deletes
            ' the file again.
            Assert.Equal("-1", System.IO.File.ReadAllLines(keyFile)(1))
            Assert.True(dlg.Visible)
            Assert.Equal(0, HensuIO.ProSw)
        Finally
            dlg.Close()
            System.IO.File.Delete(keyFile)
        End Try
    End Sub
End Class
