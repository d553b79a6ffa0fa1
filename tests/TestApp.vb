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
    ''' <summary>Answers by a box's title, taken before the queue, until cleared.</summary>
    Friend ReadOnly ByTitle As New Dictionary(Of String, DialogResult)
    ''' <summary>Texts of the modal boxes that were closed, in order.</summary>
    Friend ReadOnly Seen As New List(Of String)

    Friend Function Main() As TorveLio.frmMain
        If Not started Then
            ' The constructor looks for the helper programs in the current folder.
            System.IO.Directory.SetCurrentDirectory(TorveLio.GetAppPath())
            Dim app As New TorveLio.My.MyApplication()
            Dim handler = GetType(TorveLio.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic)
            handler.Invoke(app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})
            started = True
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf KeepFormsFromFinalizer
            ' No licence here: Load asks whether to register (Yes opens FrmSrial, cancelled).
            Answer(DialogResult.Yes, DialogResult.Cancel)
        End If
        Dim f = TorveLio.My.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Dialogs keep their owner when they close; finalized when the test domain unloads, each
    ''' would take itself out of its owner's controls after GDI+ is gone, and the runner would
    ''' crash. The run is over then: the program's forms (default instances and open ones) are left
    ''' to the process's end.
    ''' </summary>
    Private Sub KeepFormsFromFinalizer(sender As Object, e As EventArgs)
        Dim forms = TorveLio.My.Forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Select(Function(fi) TryCast(fi.GetValue(TorveLio.My.Forms), Form))
        For Each f In forms.Concat(Application.OpenForms.Cast(Of Form)).Where(Function(x) x IsNot Nothing)
            GC.SuppressFinalize(f)
            For Each owned In f.OwnedForms
                GC.SuppressFinalize(owned)
            Next
        Next
    End Sub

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
            If f.Modal AndAlso (ByTitle.ContainsKey(f.Text) OrElse Answers.Count > 0) Then
                Seen.Add(f.Text & ":" & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                Console.WriteLine("BOX " & Seen.Last())
                f.DialogResult = If(ByTitle.ContainsKey(f.Text), ByTitle(f.Text), Answers.Dequeue())
            End If
        Next
        If Answers.Count = 0 AndAlso ByTitle.Count = 0 Then Closer.Stop()
    End Sub

    ''' <summary>Types a value into a grid cell as a user does: edit, type, leave the cell.</summary>
    Friend Sub TypeInto(g As TorveLio.AEC_GRID, col As Integer, row As Integer, text As String)
        g.CurrentCell = g.Rows(row).Cells(col)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
    End Sub

    ''' <summary>A small design entered on 堤体寸法: 12 m high, 2 x 2 chambers of 3.5 m.</summary>
    Friend Sub EnterDesign(f As TorveLio.frmMain)
        f.txtKJotan.Text = "2.0" : f.txtKKatan.Text = "-10.0"
        f.txtMae.Text = "0.4" : f.txtKou.Text = "0.4" : f.TxtSoku.Text = "0.4" : f.txtKaku.Text = "0.2"
        f.txtHanti.Text = "0.2" : f.txtTei.Text = "0.6"
        f.txtSokuSt.Text = "7" : f.txtSokuUt.Text = "5" : f.txtTeiDn.Text = "7" : f.txtTeiUp.Text = "5"
        f.ComboRNA.SelectedIndex = 1 : f.ComboRN1.SelectedIndex = 1
        f.TxtRSzA1.Text = "3.5" : f.TxtRSzA2.Text = "3.5" : f.TxtRSz11.Text = "3.5" : f.TxtRSz12.Text = "3.5"
    End Sub

    ''' <summary>
    ''' 自動配筋 (index 1) or 修正配筋 (2) on the current input, through the menu as a user runs it:
    ''' the input is not saved, the run is confirmed, a bar overflow goes on with the largest
    ''' bar, and the closing boxes are closed.
    ''' </summary>
    Friend Sub Calculate(f As TorveLio.frmMain, Optional index As Integer = 1)
        ByTitle("保存確認") = DialogResult.No
        ByTitle("計算確認") = DialogResult.Yes
        ByTitle("警告！") = DialogResult.Yes
        ByTitle("確認") = DialogResult.OK
        ByTitle("疲労強度の照査") = DialogResult.OK
        Closer.Start()
        If index = 1 Then f.自動配筋ToolStripMenuItem.PerformClick() Else f.修正配筋ToolStripMenuItem.PerformClick()
        ByTitle.Clear()
    End Sub
End Module
