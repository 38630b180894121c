Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Main.word(90)
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = Main.word(120) & " " & My.Application.Info.Version.ToString()
        Copyright.Text = My.Application.Info.Copyright
        Company.Text = My.Application.Info.CompanyName
        OKButton.Text = Main.word(117)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
