''' <summary>
''' The shared first start leaves a visible, untitled main window with SP_MODE at -1.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Program_starts_unlicensed_with_an_untitled_main_window()
        Dim f = TestApp.Main()
        Assert.True(f.Visible)
        Assert.EndsWith(" - 無題", f.Text)
        Assert.Equal(-1, CInt(TorveLio.SP_MODE))
    End Sub
End Class
