''' <summary>
''' Lets the user edit the alarm time, on/off state and activity message held on TimeApp. Load
''' copies TimeApp's values into the controls, and the arrow handlers step the hour or minute inside
''' the time text. Closed writes the values back to TimeApp and My.Settings. The checkbox icon
''' follows its checked state and is handed to TimeApp.PB_Alarm on close.
''' </summary>
Public Class Alarm

    Private Sub Alarm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB_AlarmTime.Text = TimeApp.AlarmTimerSet
        CB_AlarmOn.Checked = TimeApp.AlarmIsOn
        TB_AlarmActivity.Text = TimeApp.AlarmMessage

        ' Focusing the message box and placing the caret after its last character lets typing
        ' continue at the end of the existing text.
        TB_AlarmActivity.Select()
        TB_AlarmActivity.SelectionStart = TB_AlarmActivity.TextLength

        ' The icon is set here too, because assigning Checked raises CheckedChanged only when the
        ' value actually changes.
        If CB_AlarmOn.Checked Then
            CB_AlarmOn.BackgroundImage = My.Resources.FireAlarmIcon
        Else
            CB_AlarmOn.BackgroundImage = My.Resources.AlarmOffIcon
        End If
    End Sub

    Private Sub Alarm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        TimeApp.AlarmTimerSet = TB_AlarmTime.Text
        TimeApp.AlarmIsOn = CB_AlarmOn.Checked
        TimeApp.AlarmMessage = TB_AlarmActivity.Text
        ' The on/off flag is saved as text, "True" or "False".
        My.Settings.AlarmON = CStr(CB_AlarmOn.Checked)
        My.Settings.AlarmT = TB_AlarmTime.Text
        My.Settings.AlarmEvent = TB_AlarmActivity.Text
        ' The main form's alarm picture takes the same on or off icon as the checkbox.
        TimeApp.PB_Alarm.BackgroundImage = CB_AlarmOn.BackgroundImage
    End Sub

    Private Sub CB_AlarmOn_CheckedChanged(sender As Object, e As EventArgs) Handles CB_AlarmOn.CheckedChanged
        If CB_AlarmOn.Checked Then
            CB_AlarmOn.BackgroundImage = My.Resources.FireAlarmIcon
        Else
            CB_AlarmOn.BackgroundImage = My.Resources.AlarmOffIcon
        End If
    End Sub
    Private Sub PB_Mup_Click(sender As Object, e As EventArgs) Handles PB_Mup.Click
        ' Expects "HH:MM"; text without a colon or with a non-numeric part is left as it is.
        Dim TimeU() As String = Split(TB_AlarmTime.Text, ":")
        If UBound(TimeU) < 1 OrElse Not IsNumeric(TimeU(1)) Then Exit Sub
        Dim up As Integer
        Dim upStr As String
        ' 59 becomes 60 and is written as "00" without changing the hour, and 4 becomes "05". Text
        ' after a second colon is dropped.
        up = CInt(TimeU(1)) + 1
        upStr = CStr(up)
        If up < 10 Then
            upStr = "0" & CStr(up)
        End If
        If up > 59 Then
            upStr = "00"
        End If
        TB_AlarmTime.Text = TimeU(0) + ":" + upStr
    End Sub
    Private Sub PB_Mdown_Click(sender As Object, e As EventArgs) Handles PB_Mdown.Click
        Dim TimeD() As String = Split(TB_AlarmTime.Text, ":")
        If UBound(TimeD) < 1 OrElse Not IsNumeric(TimeD(1)) Then Exit Sub
        Dim down As Integer
        Dim downStr As String
        ' 0 steps to -1, which is replaced by "59" with the hour unchanged, and 10 becomes "09".
        down = CInt(TimeD(1)) - 1
        downStr = CStr(down)
        If down < 10 Then
            downStr = "0" & CStr(down)
        End If
        If down < 0 Then
            downStr = "59"
        End If
        TB_AlarmTime.Text = TimeD(0) + ":" + downStr
    End Sub

    Private Sub PB_Hup_Click(sender As Object, e As EventArgs) Handles PB_Hup.Click
        Dim TimeU() As String = Split(TB_AlarmTime.Text, ":")
        If UBound(TimeU) < 1 OrElse Not IsNumeric(TimeU(0)) Then Exit Sub
        Dim upH As Integer
        Dim upHStr As String
        ' 23 wraps to "00", and the minute text is kept as typed, so "7:30" becomes "08:30".
        upH = CInt(TimeU(0)) + 1
        upHStr = CStr(upH)
        If upH < 10 Then
            upHStr = "0" & CStr(upH)
        End If
        If upH > 23 Then
            upHStr = "00"
        End If
        TB_AlarmTime.Text = upHStr + ":" + TimeU(1)
    End Sub
    Private Sub PB_Hdown_Click(sender As Object, e As EventArgs) Handles PB_Hdown.Click
        Dim TimeD() As String = Split(TB_AlarmTime.Text, ":")
        If UBound(TimeD) < 1 OrElse Not IsNumeric(TimeD(0)) Then Exit Sub
        Dim downH As Integer
        Dim downHStr As String
        ' Hour 0 steps to -1 and is written as "23".
        downH = CInt(TimeD(0)) - 1
        downHStr = CStr(downH)
        If downH < 10 Then
            downHStr = "0" & CStr(downH)
        End If
        If downH < 0 Then
            downHStr = "23"
        End If
        TB_AlarmTime.Text = downHStr + ":" + TimeD(1)
    End Sub

End Class
