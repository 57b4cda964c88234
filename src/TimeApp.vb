''' <summary>
''' A resizable desk-clock form that shows the time, date, weekday and calendar week, keeps a
''' free-text note between runs and opens an alarm window. Load reads the note and alarm values from
''' My.Settings. Each timer tick refreshes the labels through TimeUpdater and then compares the
''' shown time with the alarm time. Every resize reruns SizeUpdater, which scales the fonts to the
''' window diagonal and stacks the labels. Closing the form writes only the note back to the
''' settings.
''' </summary>
Public Class TimeApp

    Public AlarmIsOn As Boolean
    Public AlarmTimerSet As String
    Public AlarmMessage As String
    ''' <summary>
    ''' Holds when the alarm window last opened. It starts at Date's default minimum, so the first
    ''' match always passes the one-minute check.
    ''' </summary>
    Private AlarmShown As Date

    Private Sub TimeApp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled in first so the labels already hold their text when SizeUpdater measures and
        ' centres them.
        TimeUpdater()
        TB_Comment.Text = My.Settings.Comment
        ' Focuses the note and puts the caret after its last character.
        TB_Comment.Select()
        TB_Comment.SelectionStart = TB_Comment.TextLength

        AlarmIsOn = My.Settings.AlarmON
        AlarmTimerSet = My.Settings.AlarmT
        AlarmMessage = My.Settings.AlarmEvent

        If AlarmIsOn = True Then
            PB_Alarm.BackgroundImage = My.Resources.FireAlarmIcon
        Else
            PB_Alarm.BackgroundImage = My.Resources.AlarmOffIcon
        End If

        SizeUpdater()
    End Sub


    Sub TimeUpdater()

        ' A failing line is skipped and the remaining labels are still updated.
        On Error Resume Next

        Lab_Time.Text = Now.ToShortTimeString

        Lab_Date.Text = Now.ToShortDateString
        ' ISO 8601 week: the week's Thursday (Monday is day 0) lies in the n-th 7-day block from 1 January
        ' of its year. Tuesday 15 December 2026 gives Thursday 17 December, day 351, so ceiling(351 / 7) = 51.
        Lab_KW.Text = "CW: " & Math.Ceiling(Now.AddDays(3 - (Now.DayOfWeek + 6) Mod 7).DayOfYear / 7)
        ' Weekday names are fixed English words, while the time and date follow the current
        ' culture's short formats.
        Select Case Date.Now.DayOfWeek

            Case DayOfWeek.Sunday
                Lab_Weekday_2.Text = "Sunday"
            Case DayOfWeek.Monday
                Lab_Weekday_2.Text = "Monday"
            Case DayOfWeek.Tuesday
                Lab_Weekday_2.Text = "Tuesday"
            Case DayOfWeek.Wednesday
                Lab_Weekday_2.Text = "Wednesday"
            Case DayOfWeek.Thursday
                Lab_Weekday_2.Text = "Thursday"
            Case DayOfWeek.Friday
                Lab_Weekday_2.Text = "Friday"
            Case DayOfWeek.Saturday
                Lab_Weekday_2.Text = "Saturday"

        End Select
    End Sub


    Sub SizeUpdater()
        Dim DiagonalLength As Long
        ' Assigning to Long rounds the diagonal. An 800 × 600 form gives 1000, so the font sizes
        ' are 77, 31, 22, 17 and 15 down the page.
        DiagonalLength = Math.Sqrt(Height ^ 2 + Width ^ 2)

        Lab_Time.Font = New Drawing.Font("Verdana", CInt(DiagonalLength / 13), FontStyle.Bold)
        Lab_Time.Left = Width / 2 - Lab_Time.Width / 2

        Lab_Date.Font = New Drawing.Font("Verdana", CInt(DiagonalLength / 32), FontStyle.Regular)
        ' Each Top adds up the heights of the items above it plus fixed gaps, so the fonts are set
        ' from top to bottom before they are used.
        Lab_Date.Top = 10 + PB_Alarm.Height + Lab_Time.Height + 10
        Lab_Date.Left = Width / 2 - Lab_Date.Width / 2

        Lab_Weekday_2.Font = New Drawing.Font("Verdana", CInt(DiagonalLength / 45), FontStyle.Bold)
        Lab_Weekday_2.Top = 10 + PB_Alarm.Height + Lab_Time.Height + Lab_Date.Height + 20
        Lab_Weekday_2.Left = Width / 2 - Lab_Weekday_2.Width / 2

        Lab_KW.Font = New Drawing.Font("Verdana", CInt(DiagonalLength / 60), FontStyle.Regular)
        Lab_KW.Top = 10 + PB_Alarm.Height + Lab_Time.Height + Lab_Date.Height + Lab_Weekday_2.Height + 30
        Lab_KW.Left = Width / 2 - Lab_KW.Width / 2

        TB_Comment.Font = New Drawing.Font("Verdana", CInt(DiagonalLength / 65), FontStyle.Regular)
        TB_Comment.Top = 10 + PB_Alarm.Height + Lab_Weekday_2.Height + Lab_Date.Height + 40 + Lab_Time.Height + Lab_KW.Height + 30
        ' The note box takes whatever height remains once the items above it and the link below
        ' are counted.
        TB_Comment.Height = Height - (10 + PB_Alarm.Height + 50 + Lab_Weekday_2.Height + 30 + Lab_Date.Height + Lab_Time.Height + Lab_KW.Height + Link_Website.Height + 50)

        Link_Website.Left = Width / 2 - Link_Website.Width / 2

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TimeUpdater()
        If AlarmIsOn = True Then
            ' Compared as text, so AlarmTimerSet must match the short-time format exactly. With
            ' the 30 s timer, the same minute can match on two ticks in a row: the second is skipped.
            If Lab_Time.Text = AlarmTimerSet And Now > AlarmShown.AddMinutes(1) Then
                AlarmShown = Now
                AlarmMsg.Show()
            End If
        End If
    End Sub

    Private Sub TimeApp_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        SizeUpdater()
    End Sub

    Private Sub TimeApp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only the note is saved here; the alarm values are not written by this form.
        My.Settings.Comment = TB_Comment.Text
    End Sub

    Private Sub Link_Website_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_Website.LinkClicked
        On Error Resume Next
        ' Any error from starting the browser is ignored.
        System.Diagnostics.Process.Start("http://www.desk-clock.example/")
    End Sub

    Private Sub TimeApp_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        ' Double-clicking the form and clicking the alarm icon both open the same Alarm form.
        Alarm.Show()

    End Sub

    Private Sub PB_Alarm_Click(sender As Object, e As EventArgs) Handles PB_Alarm.Click
        Alarm.Show()
    End Sub
End Class
