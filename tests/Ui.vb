' My.Settings is shared by the whole test run, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui
    ' One thread stands for the program's main thread in every test: My.Application, the default
    ' forms and the handler that saves My.Settings at exit belong to the thread that first uses them.
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim main As New Thread(Sub()
                                   For Each item In work.GetConsumingEnumerable()
                                       item()
                                   Next
                               End Sub)
        main.IsBackground = True
        main.SetApartmentState(ApartmentState.STA)
        main.Start()
    End Sub

    Sub OnMainThread(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using finished As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         finished.Set()
                     End Sub)
            finished.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Runs the program as its Sub Main does and hands check the main window once it is shown.
    ' Then every open window is closed, the main one last: that ends the run, and
    ' SaveMySettingsOnExit saves My.Settings.
    Sub RunApp(check As Action(Of Global.TimeApp.TimeApp))
        OnMainThread(Sub()
                         Dim failure As ExceptionDispatchInfo = Nothing
                         Dim main = Global.TimeApp.My.MyProject.Forms.TimeApp
                         AddHandler main.Shown,
                             Sub()
                                 Try
                                     check(main)
                                 Catch ex As Exception
                                     failure = ExceptionDispatchInfo.Capture(ex)
                                 End Try
                                 For Each form In Application.OpenForms.Cast(Of Form)().Reverse().ToArray()
                                     form.Close()
                                 Next
                             End Sub
                         Global.TimeApp.My.MyProject.Application.Run(New String() {})
                         If failure IsNot Nothing Then failure.Throw()
                     End Sub)
    End Sub

    ' Lets the message loop run, so that timers tick, until done holds or five seconds pass.
    Function PumpUntil(done As Func(Of Boolean)) As Boolean
        Dim deadline = Now.AddSeconds(5)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(1)
        Loop
        Return done()
    End Function
End Module
