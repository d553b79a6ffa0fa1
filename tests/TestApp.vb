Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program the way My.MyApplication does: its Startup handler, then the default
''' instance of frmMain shown (Load runs), without Application.Run. Every test shares it.
''' </summary>
Friend Module TestApp
    Private started As Boolean
    Private WithEvents Closer As New Timer With {.Interval = 200}
    Private ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>Texts of the modal boxes that Answer closed, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)

    Friend Function Main() As TorveLio.frmMain
        If Not started Then
            ' The constructor looks for the helper programs in the current folder.
            System.IO.Directory.SetCurrentDirectory(TorveLio.GetAppPath())
            Dim app As New TorveLio.My.MyApplication()
            Dim handler = GetType(TorveLio.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic)
            handler.Invoke(app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})
            started = True
            ' Without a licence Load asks whether to register: Yes opens the registration dialog,
            ' which is cancelled.
            Answer(DialogResult.Yes, DialogResult.Cancel)
        End If
        Dim f = TorveLio.My.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Queues answers for the next modal boxes (MsgBox, ShowDialog) that the code under test opens:
    ''' each is closed with the next result, and its text is added to Seen.
    ''' </summary>
    Friend Sub Answer(ParamArray results As DialogResult())
        For Each r In results
            Answers.Enqueue(r)
        Next
        Closer.Start()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso Answers.Count > 0 Then
                Seen.Add(f.Text & ":" & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                f.DialogResult = Answers.Dequeue()
            End If
        Next
        If Answers.Count = 0 Then Closer.Stop()
    End Sub
End Module
