''' <summary>
''' Checks the alarm dialog and the alarm message of the running program through their controls.
''' Each test starts the program with Ui.RunApp, drives the main window or the dialog with clicks,
''' typed text and raised events, and asserts on texts, checked states and icons. OpenAlarm reaches
''' the dialog the way a user does, and Press walks the arrow buttons step by step. Tests that wait
''' on Timer1 shorten its interval to 1 and pump messages until the expected state shows.
''' </summary>
Public Class AlarmTests
    ''' <summary>
    ''' Icons are told apart only by these sizes, read once from the two resources, so the icon
    ''' checks rely on the two images differing in size.
    ''' </summary>
    Private Shared ReadOnly OnIcon As Drawing.Size = Global.TimeApp.My.Resources.FireAlarmIcon.Size
    Private Shared ReadOnly OffIcon As Drawing.Size = Global.TimeApp.My.Resources.AlarmOffIcon.Size

    ' Opens the alarm dialog as a click on the main window's alarm button does.
    Private Shared Function OpenAlarm(main As Global.TimeApp.TimeApp) As Global.TimeApp.Alarm
        ' PerformClick runs the button's Click handlers at once on this thread, so the dialog the
        ' handler opened is already there when the default instance is read.
        main.PB_Alarm.PerformClick()
        Return Global.TimeApp.My.MyProject.Forms.Alarm
    End Function

    ' Raises an event the way WinForms does, through the control's protected On... method.
    Private Shared Sub Raise(target As Control, method As String)
        ' The On... methods are protected, hence the NonPublic and Instance lookup on Control
        ' itself; invoking one raises the event to every handler without any mouse input.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ' Types start into the time box, then clicks each button in turn and checks the time it leaves.
    Private Shared Sub Press(alarm As Global.TimeApp.Alarm, start As String, ParamArray steps() As (Button As Button, Time As String))
        alarm.TB_AlarmTime.Text = start
        For Each [step] In steps
            [step].Button.PerformClick()
            ' Each step's text is checked right after its own click, so a wrong step fails there
            ' and not at the end.
            Assert.Equal([step].Time, alarm.TB_AlarmTime.Text)
        Next
    End Sub

    <Fact>
    Sub AlarmDialogOpensFromTheButtonAndADoubleClickWithTheMainFormsValues()
        Ui.RunApp(Sub(main)
                      main.AlarmTimerSet = "07:30"
                      main.AlarmIsOn = True
                      main.AlarmMessage = "Standup"
                      Dim alarm = OpenAlarm(main)
                      Assert.True(alarm.Visible)
                      Assert.Equal({"07:30", "Standup"}, {alarm.TB_AlarmTime.Text, alarm.TB_AlarmActivity.Text})
                      Assert.True(alarm.CB_AlarmOn.Checked)
                      alarm.Close()
                      ' The next line reads the default instance again instead of the closed alarm
                      ' variable, so it checks whichever form the double-click showed.
                      Raise(main, "OnDoubleClick")
                      Assert.True(Global.TimeApp.My.MyProject.Forms.Alarm.Visible)
                  End Sub)
    End Sub

    <Fact>
    Sub ArrowButtonsStepTheTypedTime()
        Ui.RunApp(Sub(main)
                      Dim alarm = OpenAlarm(main)
                      ' From 12:30 each button changes only its own part by one, and its opposite
                      ' button undoes it.
                      Press(alarm, "12:30", (alarm.PB_Hup, "13:30"), (alarm.PB_Hdown, "12:30"), (alarm.PB_Mup, "12:31"), (alarm.PB_Mdown, "12:30"))
                      ' Text without a colon or with a non-numeric part is left as it is.
                      For Each typed In {"1230", "ab:cd"}
                          ' Every button pressed on such text must leave it exactly as typed.
                          Press(alarm, typed, (alarm.PB_Hup, typed), (alarm.PB_Hdown, typed), (alarm.PB_Mup, typed), (alarm.PB_Mdown, typed))
                      Next
                  End Sub)
    End Sub

    <Fact>
    Sub ArrowButtonsWrapAroundAndPadWithZeros()
        Ui.RunApp(Sub(main)
                      Dim alarm = OpenAlarm(main)
                      ' Minutes wrap without carrying into the hour: 23:59, Hup gives 00:59, Mup
                      ' gives 00:00 with the hour still 00, Hdown gives 23:00, Mdown gives 23:59.
                      Press(alarm, "23:59", (alarm.PB_Hup, "00:59"), (alarm.PB_Mup, "00:00"), (alarm.PB_Hdown, "23:00"), (alarm.PB_Mdown, "23:59"))
                      ' Single digits stay padded: 08 becomes 09 for either part, never 9.
                      Press(alarm, "08:08", (alarm.PB_Hup, "09:08"), (alarm.PB_Mup, "09:09"), (alarm.PB_Hdown, "08:09"), (alarm.PB_Mdown, "08:08"))
                  End Sub)
    End Sub

    <Fact>
    Sub OnOffButtonSwitchesTheAlarmAndItsIcon()
        Ui.RunApp(Sub(main)
                      ' Starting off makes the first icon check show the off state the dialog took
                      ' over from the main window.
                      main.AlarmIsOn = False
                      Dim alarm = OpenAlarm(main)
                      Assert.Equal(OffIcon, alarm.CB_AlarmOn.BackgroundImage.Size)
                      ' Setting Checked in code must switch the icon just as a click on the button
                      ' would.
                      alarm.CB_AlarmOn.Checked = True
                      Assert.Equal(OnIcon, alarm.CB_AlarmOn.BackgroundImage.Size)
                      alarm.CB_AlarmOn.Checked = False
                      Assert.Equal(OffIcon, alarm.CB_AlarmOn.BackgroundImage.Size)
                  End Sub)
    End Sub

    <Fact>
    Sub ClosingTheAlarmDialogHandsItsValuesToTheMainFormAndSettings()
        Ui.RunApp(Sub(main)
                      main.AlarmIsOn = False
                      Dim alarm = OpenAlarm(main)
                      alarm.TB_AlarmTime.Text = "06:45"
                      alarm.CB_AlarmOn.Checked = True
                      alarm.TB_AlarmActivity.Text = "Dentist"
                      ' Nothing is checked before Close, the step at which the dialog is expected
                      ' to pass its values on.
                      alarm.Close()
                      Assert.Equal({"06:45", "Dentist"}, {main.AlarmTimerSet, main.AlarmMessage})
                      Assert.True(main.AlarmIsOn)
                      Dim settings = Global.TimeApp.My.Settings
                      ' AlarmON is stored as the text "True", not as a Boolean.
                      Assert.Equal({"06:45", "True", "Dentist"}, {settings.AlarmT, settings.AlarmON, settings.AlarmEvent})
                      Assert.Equal(OnIcon, main.PB_Alarm.BackgroundImage.Size)
                  End Sub)
    End Sub

    <Fact>
    Sub AlarmMessageShowsAtTheAlarmTimeAndClosesOnAClick()
        Ui.RunApp(Sub(main)
                      ' The alarm is set to the current minute in the short time format, so the
                      ' next tick finds a match.
                      Dim time = Now.ToShortTimeString
                      main.AlarmIsOn = True
                      main.AlarmTimerSet = time
                      main.AlarmMessage = "Standup"
                      Dim message = Global.TimeApp.My.MyProject.Forms.AlarmMsg
                      ' Dropping the interval from 30000 ms to 1 ms brings a tick well inside the
                      ' five seconds PumpUntil waits.
                      main.Timer1.Interval = 1
                      Assert.True(Ui.PumpUntil(Function() message.Visible))
                      ' Stopping the timer keeps later ticks from acting while the message is
                      ' checked and clicked.
                      main.Timer1.Stop()
                      ' The label holds a newline, the time, " Alarm Message:", two newlines, then
                      ' the message.
                      Assert.Equal(vbNewLine & time & " Alarm Message:" & vbNewLine & vbNewLine & "Standup", message.Lab_AlarmMsg.Text)
                      ' A click goes to the message once the window manager has made it the active window.
                      Assert.True(Ui.PumpUntil(Function() Form.ActiveForm Is message))
                      Raise(message, "OnClick")
                      Assert.True(message.IsDisposed)
                  End Sub)
    End Sub

    <Fact>
    Sub AlarmStaysQuietWhenOffOrAtAnotherTime()
        Ui.RunApp(Sub(main)
                      Dim message = Global.TimeApp.My.MyProject.Forms.AlarmMsg
                      main.Timer1.Interval = 1
                      ' Two cases: off at the current minute, and on but an hour away.
                      For Each alarm In {(False, Now.ToShortTimeString), (True, Now.AddHours(1).ToShortTimeString)}
                          main.AlarmIsOn = alarm.Item1
                          main.AlarmTimerSet = alarm.Item2
                          ' Clearing the clock and waiting until a tick refills it proves a tick
                          ' ran before the message is checked.
                          main.Lab_Time.Text = ""
                          Assert.True(Ui.PumpUntil(Function() main.Lab_Time.Text <> ""))
                          Assert.False(message.Visible)
                      Next
                  End Sub)
    End Sub
End Class
