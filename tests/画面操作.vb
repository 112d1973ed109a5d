Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one UI thread with a message loop, answers the program's message boxes and
''' modal dialogs, and gives each test class a fresh working folder (where C:\ paths land under MONO_IOMAP).
''' </summary>
Public Module 画面操作

    Private uiThread As Thread
    Private host As Form
    Private ReadOnly started As New ManualResetEvent(False)

    ''' <summary>Texts of the message boxes shown since the last Reset.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private ReadOnly dialogActions As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)

    Public Sub Run(ByVal body As Action)
        EnsureStarted()
        HoldFinalizers()
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then
            Throw New Exception("UI thread: " & failure.Message, failure)
        End If
    End Sub

    ''' <summary>Answers for the next message boxes, in order; a box with none left gets OK/Yes's first button.</summary>
    Public Sub Answer(ByVal ParamArray results() As DialogResult)
        For Each r In results
            answers.Enqueue(r)
        Next
    End Sub

    ''' <summary>What to do with the next modal form (not a message box) that opens.</summary>
    Public Sub OnDialog(ByVal action As Action(Of Form))
        dialogActions.Enqueue(action)
    End Sub

    Public Sub Reset()
        Messages.Clear()
        answers.Clear()
        dialogActions.Clear()
    End Sub

    ''' <summary>Lets the message loop run so that shown forms load and paint.</summary>
    Public Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Closes every form but the host, and the default instances that are hidden (no longer among the
    ''' open forms), so the next test starts from the menu with new forms.
    ''' </summary>
    Public Sub CloseAll()
        Run(Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If f IsNot host Then f.Dispose()
                Next
                Dim forms = Global.VALLATO.My.MyProject.Forms
                For Each field In forms.GetType().GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim f = TryCast(field.GetValue(forms), Form)
                    If f IsNot Nothing Then f.Dispose() : field.SetValue(forms, Nothing)
                Next
            End Sub)
        RunFinalizers()
    End Sub

    ' libgdiplus frees a finalized Font through pango and fontconfig, which are not thread-safe: a
    ' finalizer run beside the UI thread's text work corrupts the heap or hangs the UI thread. So
    ' while a test runs, the finalizer thread is held in a 終了子の止め's finalizer; CloseAll lets it
    ' go once the forms are closed. Mono's finalizer thread also reaps child processes, so it is let
    ' go, too, when the UI thread has hung in a wait for a second (the next Run holds it again).
    Private Class 終了子の止め
        Public Shared ReadOnly Holding As New ManualResetEvent(False)
        Public Shared ReadOnly Release As New ManualResetEvent(False)

        Protected Overrides Sub Finalize()
            Holding.Set()
            Dim waited = 0
            Do Until Release.WaitOne(50) OrElse waited = 20
                Dim hung = (uiThread.ThreadState And ThreadState.WaitSleepJoin) <> 0 AndAlso Environment.TickCount - lastTick > 500
                waited = If(hung, waited + 1, 0)
            Loop
            Holding.Reset()
        End Sub
    End Class

    Private Sub HoldFinalizers()
        If 終了子の止め.Holding.WaitOne(0) Then Return
        終了子の止め.Release.Reset()
        NewStop()
        Do
            GC.Collect()
        Loop Until 終了子の止め.Holding.WaitOne(100)
    End Sub

    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Sub NewStop()
        Dim unused As New 終了子の止め()
    End Sub

    Private Sub RunFinalizers()
        終了子の止め.Release.Set()
        Do While 終了子の止め.Holding.WaitOne(0)
            Thread.Sleep(10)
        Loop
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>A fresh folder to work in: the program's C:\ files land under it.</summary>
    Public Function NewWorkFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "vallato-tests", Guid.NewGuid().ToString("N"))
        Dim install = Path.Combine(dir, "C:", "介護給付費請求業務体験版")
        Directory.CreateDirectory(install)
        Dim templates = Path.Combine(Path.GetDirectoryName(New Uri(GetType(画面操作).Assembly.CodeBase).LocalPath), "templates")
        For Each t In Directory.GetFiles(templates)
            File.Copy(t, Path.Combine(install, Path.GetFileName(t)))
        Next
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    Private Sub EnsureStarted()
        If uiThread IsNot Nothing Then
            started.WaitOne()
            Return
        End If
        uiThread = New Thread(Sub()
                                  host = New Form() With {.ShowInTaskbar = False, .Text = "test host"}
                                  Dim h = host.Handle
                                  Dim t As New System.Windows.Forms.Timer() With {.Interval = 50}
                                  AddHandler t.Tick, AddressOf Watch
                                  t.Start()
                                  started.Set()
                                  Application.Run()
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        started.WaitOne()
    End Sub

    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Dim f = DirectCast(sender, Form)
        If Not f.Visible Then
            RemoveHandler f.VisibleChanged, AddressOf Forget
            handled.Remove(f)
        End If
    End Sub

    Private lastTick As Integer

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        lastTick = Environment.TickCount
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                If handled.Add(f) Then
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                End If
            ElseIf f.Modal AndAlso dialogActions.Count > 0 AndAlso handled.Add(f) Then
                ' A dialog shown again (a default instance reused after ShowDialog) is handled again.
                AddHandler f.VisibleChanged, AddressOf Forget
                dialogActions.Dequeue()(f)
            End If
        Next
    End Sub
End Module
