''' <summary>
''' Checks that Timer1 refreshes the clock, that resizing scales the fonts and centres the labels,
''' and that notes in TB_Comment survive a restart through My.Settings. Each test runs the program
''' through Ui.RunApp; the notes test runs it twice.
''' </summary>
Public Class ClockTests
    <Fact>
    Sub ClockRefreshesOnTheTimersTick()
        Ui.RunApp(Sub(main)
                      Assert.True(main.Timer1.Enabled)
                      Assert.Equal(30000, main.Timer1.Interval)
                      main.Lab_Time.Text = ""
                      ' A 1 ms interval makes the next tick come at once instead of after 30
                      ' seconds.
                      main.Timer1.Interval = 1
                      Assert.True(Ui.PumpUntil(Function() main.Lab_Time.Text <> ""))
                      Assert.Equal(Now.ToShortTimeString, main.Lab_Time.Text)
                  End Sub)
    End Sub

    <Fact>
    Sub ResizingScalesTheFontsByTheDiagonalAndCentresTheLabels()
        Ui.RunApp(Sub(main)
                      main.Size = New Drawing.Size(300, 500)
                      ' A diagonal of 583: 583 / 13, / 32, / 45, / 60 and / 65, rounded.
                      Assert.Equal({45.0F, 18.0F, 13.0F, 10.0F, 9.0F},
                                   {main.Lab_Time.Font.Size, main.Lab_Date.Font.Size, main.Lab_Weekday_2.Font.Size, main.Lab_KW.Font.Size, main.TB_Comment.Font.Size})
                      For Each label In {main.Lab_Time, main.Lab_Date, main.Lab_Weekday_2, main.Lab_KW}
                          ' Label centre minus window centre may be off by one from integer
                          ' division.
                          Assert.InRange(label.Left + label.Width \ 2 - main.Width \ 2, -1, 1)
                      Next
                      Assert.InRange(main.TB_Comment.Top, main.Lab_KW.Bottom, main.Link_Website.Top - main.TB_Comment.Height)
                  End Sub)
    End Sub

    <Fact>
    Sub NotesTypedAreBackAtTheNextStart()
        Ui.RunApp(Sub(main) main.TB_Comment.Text = "Call the bakery")
        ' Reload drops the values in memory, so the second run sees only what the first run's exit
        ' saved.
        Ui.OnMainThread(Sub() Global.TimeApp.My.Settings.Reload())
        Ui.RunApp(Sub(main) Assert.Equal("Call the bakery", main.TB_Comment.Text))
    End Sub
End Class
