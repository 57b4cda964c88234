' My.Settings is shared by the whole test run, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui
    ' Runs the program as its Sub Main does, on a thread of its own so that the default forms
    ' (one set per thread) are new, and hands check the main window once it is shown. Closing the
    ' main window afterwards ends the run, and SaveMySettingsOnExit saves My.Settings.
    Sub RunApp(check As Action(Of Global.TimeApp.TimeApp))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim run As New Thread(
            Sub()
                Dim main = Global.TimeApp.My.MyProject.Forms.TimeApp
                AddHandler main.Shown,
                    Sub()
                        Try
                            check(main)
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                        main.Close()
                    End Sub
                Try
                    Global.TimeApp.My.MyProject.Application.Run(New String() {})
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub)
        run.SetApartmentState(ApartmentState.STA)
        run.Start()
        run.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub
End Module
