''' <summary>
''' The small window over AlarmFullScreen. ChooseAlarmOption_Load closes it and its Cancel shows it
''' again.
''' </summary>
Public Class AlarmMessage

    Private Sub AlarmMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.ProductName
        Label1.Text = Main.word(87)
        Button1.Text = Main.word(88)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ChooseAlarmOption.Show()
    End Sub
End Class
