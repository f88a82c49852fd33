Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, as the program itself does (its default form instances belong
''' to the thread that uses them), answers its message boxes and hands its modal dialogs to the test.
''' </summary>
Public Module Ui
    Private host As Control
    Private timer As Windows.Forms.Timer
    Private ReadOnly replies As New Queue(Of DialogResult)
    Private ReadOnly dialogs As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Private dialogFailure As Exception
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Sub Start()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                ' Mono may still paint a control of a form the test just closed; such an error of
                                ' the message loop is written out instead of ending the UI thread.
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("UI thread: " & e.Exception.Message)
                                host = New Control()
                                Dim h = host.Handle
                                timer = New Windows.Forms.Timer With {.Interval = 40}
                                AddHandler timer.Tick, AddressOf Tick
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread; its exception (an assertion too) comes back to the test.</summary>
    Public Sub Run(action As Action)
        Start()
        Dim err As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              err = ex
                                          End Try
                                      End Sub))
        If err Is Nothing Then err = dialogFailure
        dialogFailure = Nothing
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>Runs the action on the UI thread under a culture (id-ID writes a decimal comma), then restores the thread's own.</summary>
    Public Sub RunIn(culture As String, action As Action)
        Run(Sub()
                Dim own = Thread.CurrentThread.CurrentCulture
                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
                Try
                    action()
                Finally
                    Thread.CurrentThread.CurrentCulture = own
                End Try
            End Sub)
    End Sub

    ''' <summary>The next message box is answered with this button (otherwise with its first button).</summary>
    Public Sub Reply(answer As DialogResult)
        replies.Enqueue(answer)
    End Sub

    ''' <summary>
    ''' The next modal dialog of type T is handed to the action while it is open. The action runs from the dialog's
    ''' own message loop, so that the message boxes and pickers it opens are answered too; then the dialog is closed
    ''' if the action left it open (and may be handed over again when shown again), and a failure of the action
    ''' comes back from Run.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(action As Action(Of T))
        dialogs.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T),
            Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                       Try
                                                           action(DirectCast(f, T))
                                                       Catch ex As Exception
                                                           dialogFailure = ex
                                                       Finally
                                                           If f.Visible Then f.Close()
                                                           handled.Remove(f)
                                                       End Try
                                                   End Sub))))
    End Sub

    ''' <summary>
    ''' Closes every open form, drops the program's default form instances (a closed dialog is only hidden) and
    ''' forgets answers and messages: each test starts as a new start of the program would.
    ''' </summary>
    Public Sub Reset()
        Run(Sub()
                For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
                    frmOpen.Close()
                Next
                For Each field In DefaultFormFields()
                    CType(field.GetValue(F), Form)?.Dispose()
                    field.SetValue(F, Nothing)
                Next
            End Sub)
        replies.Clear()
        dialogs.Clear()
        Messages.Clear()
    End Sub

    Public ReadOnly Property LastMessage As String
        Get
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End Get
    End Property

    Private Function DefaultFormFields() As IEnumerable(Of FieldInfo)
        Return F.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
    End Function

    ''' <summary>A mouse click on a control; also on the stand-in's buttons that take no focus, where PerformClick does nothing.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A click on the button of a ButtonEdit.</summary>
    Public Sub ClickEditorButton(edit As Control)
        Click(edit.Controls.OfType(Of Button)().First())
    End Sub

    ''' <summary>A key pressed on a control (for a form: what its KeyPreview sees).</summary>
    Public Sub Press(c As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>The grid's drawing surface (the stand-in's DataGridView inside the GridControl).</summary>
    Public Function Canvas(grid As Control) As DataGridView
        Return grid.Controls.OfType(Of DataGridView)().First()
    End Function

    ''' <summary>A click on a button cell of the grid (a row's Hapus), then lets the grid's posted click run.</summary>
    Public Sub ClickCell(grid As Control, col As Integer, row As Integer)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Canvas(grid), {New DataGridViewCellEventArgs(col, row)})
        Application.DoEvents()
    End Sub

    ''' <summary>A double-click on the focused row, as the grid view raises it.</summary>
    Public Sub DoubleClick(view As DevExpress.XtraGrid.Views.Base.BaseView)
        GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("RaiseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(view, Nothing)
    End Sub

    ''' <summary>Choosing an item of a menu or the ribbon.</summary>
    Public Sub Choose(item As DevExpress.XtraBars.BarItem)
        GetType(DevExpress.XtraBars.BarItem).GetMethod("RaiseItemClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, {Nothing})
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                handled.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                If replies.Count > 0 Then
                    f.DialogResult = replies.Dequeue()
                Else
                    CType(f.GetType().GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Button())(0).PerformClick()
                End If
                Return
            End If
            If f.Modal Then
                Dim i = dialogs.FindIndex(Function(d) d.Key.IsInstanceOfType(f))
                If i < 0 Then Continue For
                Dim act = dialogs(i).Value
                dialogs.RemoveAt(i)
                handled.Add(f)
                act(f)
                Return
            End If
        Next
    End Sub
End Module

''' <summary>The program's default form instances (My.Forms), as its own code reaches them.</summary>
Friend Module ProgramForms
    Friend ReadOnly Property F As Global.SelleLin.My.MyProject.MyForms
        Get
            Return Global.SelleLin.My.MyProject.Forms
        End Get
    End Property
End Module
