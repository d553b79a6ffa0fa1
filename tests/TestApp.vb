Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program the way My.MyApplication does: its Startup handler, then the default
''' instance of frmMain shown (Load runs), without Application.Run. Every test shares it.
''' </summary>
Friend Module TestApp
    Private started As Boolean

    Friend Function Main() As TorveLio.frmMain
        If Not started Then
            Dim app As New TorveLio.My.MyApplication()
            Dim handler = GetType(TorveLio.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic)
            handler.Invoke(app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})
            started = True
        End If
        Dim f = TorveLio.My.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
