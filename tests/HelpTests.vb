Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The help menu and the updater. This host has no program to open documents or web addresses:
''' Process.Start of a document it finds fails with "access denied" (it tries to run the file
''' itself), of one it doesn't find with "file not found", and the handler shows that message.
''' </summary>
Public Class HelpTests
    Private Shared ReadOnly Found As String = New Win32Exception(5).Message
    Private Shared ReadOnly NotFound As String = New Win32Exception(2).Message

    ''' <summary>Clicks the item and returns the messages of the boxes it shows, each closed with OK.</summary>
    Private Shared Function Boxes(item As ToolStripItem) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each b In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   texts.Add(CStr(b.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(b)))
                                   b.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Try
            item.PerformClick()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Jobs 31, 32: each opens its .pdf in the program folder.</summary>
    <Fact>
    Public Sub 操作説明_and_商品概説_open_their_document()
        Dim f = TestApp.Main()
        Assert.Equal({Found}, Boxes(f.操作説明HToolStripMenuItem))
        Assert.Equal({Found}, Boxes(f.商品概説GToolStripMenuItem))
    End Sub

    ''' <summary>
    ''' Jobs 33, 35: web addresses, no file. Without a licence the registry holds no user ID or
    ''' password hash, so the licence page is opened without a login.
    ''' </summary>
    <Fact>
    Public Sub FAQ_and_licence_page_open_a_web_address()
        Dim f = TestApp.Main()
        Assert.Equal("", TorveLio.g_UserID & TorveLio.g_UserPass)
        Assert.Equal({NotFound}, Boxes(f.よくあるご質問FAQToolStripMenuItem))
        Assert.Equal({NotFound}, Boxes(f.ライセンス認証ユーザーページToolStripMenuItem))
    End Sub

    ''' <summary>
    ''' Job 36: line 7 of AutoVerUp.inf names the history (UpdateHistory.txt), also while a failed
    ''' import has left its file open on the first free number.
    ''' </summary>
    <Fact>
    Public Sub 更新履歴の確認_opens_the_file_on_line_7_of_AutoVerUp_inf()
        Dim f = TestApp.Main()
        Dim bad = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllText(bad, """▼▼ファイルバージョン▼▼""" & vbCrLf, Text.Encoding.GetEncoding(932))
        Try
            Assert.ThrowsAny(Of Exception)(Sub() TorveLio.IO.KSNRead(bad, 0))
            Assert.Equal({Found}, Boxes(f.更新履歴の確認ToolStripMenuItem))
        Finally
            GetType(FileSystem).GetMethod("CloseAllFiles", BindingFlags.NonPublic Or BindingFlags.Static, Nothing, {GetType(Assembly)}, Nothing).Invoke(Nothing, {GetType(TorveLio.frmMain).Assembly})
            System.IO.File.Delete(bad)
        End Try
    End Sub

    ''' <summary>Job 37: unlicensed, no save prompt; the updater finds no update and the program goes on.</summary>
    <Fact>
    Public Sub 最新バージョンの確認_runs_the_updater_and_carries_on()
        Dim f = TestApp.Main()
        Assert.Empty(Boxes(f.最新バージョンの確認ToolStripMenuItem))
        Assert.False(TorveLio.AUTO_SW)
        Assert.True(f.Visible)
    End Sub

    ''' <summary>
    ''' Job 38: the switch is saved when the window closes and read back by the next start, which
    ''' then runs the updater and goes on.
    ''' </summary>
    <Fact>
    Public Sub 起動時に最新バージョンをチェック_is_kept_for_the_next_start()
        Dim f = TestApp.Main()
        Dim item = f.起動時に最新バージョンをチェックToolStripMenuItem
        Dim was = TorveLio.g_VerCheckFlag
        Try
            item.PerformClick()
            Assert.Equal(Not was, item.Checked)
            ' The closing handlers, without closing the shared window.
            GetType(Form).GetMethod("OnFormClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New FormClosedEventArgs(CloseReason.UserClosing)})
            TorveLio.g_VerCheckFlag = was
            Dim app As New TorveLio.My.MyApplication()
            Dim e As New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))
            GetType(TorveLio.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {app, e})
            Assert.Equal(Not was, TorveLio.g_VerCheckFlag)
            Assert.False(e.Cancel)
        Finally
            TorveLio.g_VerCheckFlag = Not was
            item.PerformClick()
            SaveSetting("WKST5X", "Settings", "VerCheckFlag", was)
        End Try
    End Sub
End Class
