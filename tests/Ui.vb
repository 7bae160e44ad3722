Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers. The program's forms are its default instances (My.Forms), as SetConfig and the
''' dialogs use them, and they all live on one thread of their own, as in the running program: every
''' test runs its steps there through Run.
''' </summary>
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)()
    Private ReadOnly FormsThread As Thread = StartFormsThread()
    Private ReadOnly Polls As New List(Of Windows.Forms.Timer)()
    Private ModalFailure As ExceptionDispatchInfo
    Private Started As Boolean

    Private Function StartFormsThread() As Thread
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                For Each steps In Work.GetConsumingEnumerable()
                                    steps()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ReadOnly Property Forms As RalteZo.My.MyProject.MyForms
        Get
            Return RalteZo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs the steps on the forms' thread and throws here what they, or a step run inside a modal
    ''' box, threw.
    ''' </summary>
    Sub Run(ByVal steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         ModalFailure = Nothing
                         Try
                             steps()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         For Each poll In Polls
                             poll.Dispose()
                         Next
                         Polls.Clear()
                         If failure Is Nothing Then failure = ModalFailure
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Starts the program once, in a folder of its own (Kati2.dat goes to the working folder), then
    ''' brings Main back to a first start on cleared pages: machine data0 on every page, focus on the
    ''' game field, timers and page mode off, and the other forms made anew.
    ''' </summary>
    Sub Fresh()
        Dim m = Forms.Main
        If Not Started Then
            Dim folder = Path.Combine(Path.GetTempPath(), "ralte-tests-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(folder)
            Directory.SetCurrentDirectory(folder)
            m.Show()
            Application.DoEvents()
            Started = True
        End If
        Forms.DialogForm = Nothing
        Forms.DialogTimer = Nothing
        Forms.DialogData = Nothing
        Forms.ModeView = Nothing
        Forms.SubMain = Nothing
        m.Timer1.Enabled = False
        m.Timer2.Enabled = False
        m.Timer3.Enabled = False
        If m.PageChangeMode = 1 Then m.ExitPageChange()
        m.PAGE = 0
        Array.Clear(m.SelectData, 0, m.SelectData.Length)
        m.autoflg = False
        m.interval = 4100
        m.AllClear()
        Fire(m, "OnLoad", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Raises a form's or timer's own event through its protected On... method, as Windows Forms
    ''' does for a key or a tick, so the program's handlers run (or hands a control its message).
    ''' </summary>
    Sub Fire(ByVal target As Object, ByVal name As String, ByVal e As Object)
        Dim method = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            method.Invoke(target, New Object() {e})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>
    ''' Presses and releases each key on the form.
    ''' </summary>
    Sub Press(ByVal f As Form, ByVal ParamArray keys() As Keys)
        For Each k In keys
            Fire(f, "OnKeyDown", New KeyEventArgs(k))
            Fire(f, "OnKeyUp", New KeyEventArgs(k))
        Next
    End Sub

    ''' <summary>
    ''' Presses each key as the message loop hands it on: WM_KEYDOWN to the focused control's
    ''' PreProcessMessage, where Windows Forms takes the dialog keys (focus moves, button clicks),
    ''' then, if that did not take it, to the control's own WndProc.
    ''' </summary>
    Sub Route(ByVal f As Form, ByVal ParamArray keys() As Keys)
        For Each k In keys
            Dim focused As Control = If(f.ActiveControl, f)
            Dim msg = Message.Create(focused.Handle, &H100, New IntPtr(k), IntPtr.Zero)
            If Not focused.PreProcessMessage(msg) Then Fire(focused, "WndProc", msg)
        Next
    End Sub

    ''' <summary>
    ''' Types the characters on the form (digits, or ChrW(8) for Backspace).
    ''' </summary>
    Sub TypeKeys(ByVal f As Form, ByVal text As String)
        For Each c In text
            Fire(f, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    Sub Tick(ByVal timer As Windows.Forms.Timer, ByVal count As Integer)
        For i = 1 To count
            Fire(timer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' For a step that opens a modal form (ShowDialog, MsgBox): once the first form that find picks
    ''' is shown, runs act on it inside the modal loop, then closes it if act has not.
    ''' </summary>
    Sub WhenShown(ByVal find As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim poll As New Windows.Forms.Timer() With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso find(f))
                If shown Is Nothing Then Return
                poll.Stop()
                Try
                    act(shown)
                Catch ex As Exception
                    ModalFailure = ExceptionDispatchInfo.Capture(ex)
                End Try
                If shown.Visible Then shown.Close()
            End Sub
        Polls.Add(poll)
        poll.Start()
    End Sub

    ''' <summary>
    ''' A row of estimate lamps as text: * lit (Lime), . dark.
    ''' </summary>
    Function Lit(ByVal ParamArray lamps() As Label) As String
        Return String.Concat(lamps.Select(Function(l) If(l.BackColor = Color.Lime, "*", ".")))
    End Function

    Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>
    ''' Answers the message box as its button for the result would.
    ''' </summary>
    Sub Answer(ByVal box As Form, ByVal result As DialogResult)
        box.DialogResult = result
    End Sub
End Module
