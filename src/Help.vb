''' <summary>
''' The program's help: word(138) heads the paragraphs word(139) to word(146), as TipOfTheDay
''' composes its tips.
''' </summary>
Public Class Help

    Private Sub Help_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Main.word(91)
        Button1.Text = Main.word(118)
        TextBox1.Text = Main.word(138)
        For i As Integer = 139 To 146
            TextBox1.Text &= vbCrLf & vbCrLf & Main.word(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
