''' <summary>
''' Covers the screen like AnalogClockFullScreen while the alarm rings; AlarmMessage over it leads
''' to ChooseAlarmOption, whose OK closes this window.
''' </summary>
Public Class AlarmFullScreen

    Private Sub AlarmFullScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Main.word(86)
        Me.Bounds = Screen.PrimaryScreen.Bounds
    End Sub

    ''' <summary>
    ''' The message is owned by this window, so it stays above it.
    ''' </summary>
    Private Sub AlarmFullScreen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        AlarmMessage.Show(Me)
    End Sub
End Class
