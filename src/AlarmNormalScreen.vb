''' <summary>
''' The reminder of a task whose alarm time has come: AlarmTimer_Tick fills Label1 with the subject
''' and PictureBox1 with the priority's image.
''' </summary>
Public Class AlarmNormalScreen

    Private Sub AlarmNormalScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Main.word(89)
        Button1.Text = Main.word(118)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
