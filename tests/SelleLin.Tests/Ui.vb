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
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>The next message box is answered with this button (otherwise with its first button).</summary>
    Public Sub Reply(answer As DialogResult)
        replies.Enqueue(answer)
    End Sub

    ''' <summary>The next modal dialog of type T is handed to the action while it is open.</summary>
    Public Sub OnDialog(Of T As Form)(action As Action(Of T))
        dialogs.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(DirectCast(f, T))))
    End Sub

    ''' <summary>Closes every open form and forgets answers and messages: each test starts from nothing open.</summary>
    Public Sub Reset()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Close()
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

    Private Sub Tick(sender As Object, e As EventArgs)
        handled.RemoveWhere(Function(x) Not x.Visible)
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
