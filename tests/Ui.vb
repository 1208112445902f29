Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one thread with a message loop, as the program's forms need, and starts each
''' from a fresh set of forms.
''' </summary>
Friend Module Ui
    ''' <summary>
    ''' Pump is created on the loop thread and kept for the whole process, and every test body
    ''' reaches that thread through it.
    ''' </summary>
    Private Pump As Control

    Public Sub Run(body As Action)
        ' The thread is started only once, and later runs reuse the same thread and message loop.
        If Pump Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim loopThread As New Thread(Sub()
                                             Pump = New Control()
                                             Pump.CreateControl()
                                             ' Reading Handle makes the window handle exist on
                                             ' this thread, which BeginInvoke needs.
                                             Dim handle = Pump.Handle
                                             ready.Set()
                                             ' Application.Run without a form keeps pumping
                                             ' messages, and the thread is a background one so it
                                             ' does not keep the process alive.
                                             Application.Run()
                                         End Sub) With {.IsBackground = True}
            loopThread.SetApartmentState(ApartmentState.STA)
            loopThread.Start()
            ' This waits until Pump has its handle, because BeginInvoke below needs it.
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Dim finished = Pump.BeginInvoke(Sub()
                        Try
                            ' The Windows Forms context makes awaited work in the body resume on
                            ' this thread.
                            SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                            body()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            ' ToList copies the forms first, because disposing a form removes it
                            ' from OpenForms.
                            For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                                form.Dispose()
                            Next
                            For Each defaultForm In GetType(Light.My.MyProject.MyForms).GetProperties()
                                ' Setting each default instance to Nothing makes the next access
                                ' create a fresh form.
                                defaultForm.SetValue(Light.My.MyProject.Forms, Nothing)
                            Next
                        End Try
                    End Sub)
        ' A body that blocks the loop for a minute fails the test here instead of hanging it.
        If Not finished.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The forms' thread is stuck.")
        ' Capture and Throw rethrow the failure on the test's thread with its original stack
        ' trace.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Opens the split screen from the main window, as the user does.</summary>
    Public Function Split() As SplitBrowser
        Light.My.MyProject.Forms.MainBrowser.Show()
        Light.My.MyProject.Forms.MainBrowser.btnSplit.RaiseClick()
        Return Light.My.MyProject.Forms.SplitBrowser
    End Function

    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException()
            ' DoEvents lets the forms' thread handle messages and callbacks while it waits, so the
            ' condition can become true; the default limit is ten seconds.
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Module
