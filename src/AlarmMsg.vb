''' <summary>
''' Shows the alarm time and message stored on TimeApp with an exclamation sound when it loads, and
''' closes the active form when clicked.
''' </summary>
Public Class AlarmMsg

    Private Sub AlarmMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lab_AlarmMsg.Text = vbNewLine & TimeApp.AlarmTimerSet & " Alarm Message:" & vbNewLine & vbNewLine & TimeApp.AlarmMessage
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
    End Sub

    Private Sub AlarmMsg_Click(sender As Object, e As EventArgs) Handles Me.Click
        Form.ActiveForm.Close()
    End Sub
End Class
