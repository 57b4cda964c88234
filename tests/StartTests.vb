''' <summary>
''' Starts the program once with notes and an alarm state put into My.Settings beforehand, and
''' checks that the main window shows the clock, date, weekday, calendar week, the notes and the
''' matching alarm icon.
''' </summary>
Public Class StartTests
    <Fact>
    Sub MainWindowOpensWithClockNotesAndSavedAlarmState()
        Ui.OnMainThread(Sub()
                            Global.TimeApp.My.Settings.Comment = "Buy eggs"
                            Global.TimeApp.My.Settings.AlarmON = "True"
                        End Sub)
        Dim started = Now
        Ui.RunApp(Sub(main)
                      ' Either minute is accepted, as the clock may have passed into the next
                      ' minute while the program started.
                      Assert.Contains(main.Lab_Time.Text, {started.ToShortTimeString, Now.ToShortTimeString})
                      Assert.Equal(Now.ToShortDateString, main.Lab_Date.Text)
                      Assert.Equal(Now.DayOfWeek.ToString, main.Lab_Weekday_2.Text)
                      ' ISO 8601 week: the framework's first-four-days rule, read on the week's Thursday, where it is exact.
                      Dim thursday = Today.AddDays(3 - (Today.DayOfWeek + 6) Mod 7)
                      Dim week = Globalization.CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(thursday, Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
                      Assert.Equal("CW: " & week, main.Lab_KW.Text)
                      Assert.Equal("Buy eggs", main.TB_Comment.Text)
                      ' AlarmON set to "True" before the start must show the on icon.
                      Assert.Equal(Global.TimeApp.My.Resources.FireAlarmIcon.Size, main.PB_Alarm.BackgroundImage.Size)
                  End Sub)
    End Sub
End Class
