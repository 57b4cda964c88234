Public Class StartTests
    <Fact>
    Sub MainWindowOpensWithClockNotesAndSavedAlarmState()
        Ui.OnMainThread(Sub()
                            Global.TimeApp.My.Settings.Comment = "Buy eggs"
                            Global.TimeApp.My.Settings.AlarmON = "True"
                        End Sub)
        Dim started = Now
        Ui.RunApp(Sub(main)
                      Assert.Contains(main.Lab_Time.Text, {started.ToShortTimeString, Now.ToShortTimeString})
                      Assert.Equal(Now.ToShortDateString, main.Lab_Date.Text)
                      Assert.Equal(Now.DayOfWeek.ToString, main.Lab_Weekday_2.Text)
                      Assert.Equal("CW: " & (Now.DayOfYear + 6) \ 7, main.Lab_KW.Text)
                      Assert.Equal("Buy eggs", main.TB_Comment.Text)
                      Assert.Equal(Global.TimeApp.My.Resources.FireAlarmIcon.Size, main.PB_Alarm.BackgroundImage.Size)
                  End Sub)
    End Sub
End Class
