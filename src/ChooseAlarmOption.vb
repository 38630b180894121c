Public Class ChooseAlarmOption
    'BRANJE BESED V NOV PROGRAMSKI POSPEK

    Private lngfile As String
    Dim i As Integer ' števec v while zanki
    Dim word(600) As String ' Tabela r

    Public Sub posodobi()
        branje_besed_v_polje()
        napisi_vse_besede()
    End Sub


    Private Sub branje_besed_v_polje()
        For i = 0 To i = word.Length

            ' Both branches build the path from the "language" setting, which defaults to the
            ' branch's own language.
            Select Case Main.preberi("language", Main.preberi("setup language", "English"))
                Case "English"
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "English") & ".lng"

                Case "Slovenski"
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "Slovenski") & ".lng"

            End Select

            Dim sr As New IO.StreamReader(lngfile, System.Text.Encoding.Default)
            Dim vsebina As String = sr.ReadToEnd ' Vsebina celotne datoteke v stringu vsebina
            sr.Close()
            ' Lines are split on LF and each is trimmed, which drops the CR. The position of
            ' a line in the file is its index in word, so adding or removing a line shifts every
            ' label read below.
            Dim lngtext As String() = vsebina.Trim.Split(ControlChars.Lf) ' Vsebina se vpiše v polje "lngtext"
            Dim ii As Integer
            For ii = 0 To lngtext.Length - 1 ' Tukaj se izvede zanka toliko krat, kolikor ima lng datoteka vrstic
                ' A line without an "=" gives an empty word.
                Dim b As String() = lngtext(ii).Trim.Split("=".ToCharArray(), 2) ' Temu sledi razdelitev vrstice lng v polje b

                Dim besedilo As String = If(b.Length > 1, b(1), "") ' polje b=0 shrani dejanski tekst, b=1 pa samo besedilo v drugi vrstici

                word(ii) = besedilo ' besedilo se shrani v polje word(ii) kjer i "broji" vrstice

            Next

        Next
    End Sub

    Private Sub napisi_vse_besede()

        ' Indices 129 to 134 are line positions in the .lng file.
        GroupBox1.Text = word(129)
        RadioButton1.Text = word(130)
        RadioButton2.Text = word(131)
        Label1.Text = word(132)
        OK_Button.Text = word(133)
        Cancel_Button.Text = word(134)


    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If RadioButton1.Checked Then
            Main.SnoozeTimer.Enabled = False
            Main.AlarmStatusLabel.Text = word(32)
            Main.TurnOnButton.Text = word(34)

        Else
            Main.AlarmStatusLabel.Text = word(172) & " " & NumericUpDown1.Value & " " & word(173)
            ' The designer limits NumericUpDown1 to 1 through 60, so the snooze length is always
            ' in that range.
            Main.SnoozeMinutes.Text = NumericUpDown1.Value
            Main.SnoozeTimer.Enabled = True
            Main.TurnOnButton.Text = word(35)
        End If
        Me.Close()
        AlarmFullScreen.Close()
        AlarmMessage.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Load closed AlarmMessage, so it is shown again when the user cancels.
        AlarmMessage.Show()
        Me.Close()
    End Sub

    Private Sub ChooseAlarmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        posodobi()
        AlarmMessage.Close()
        Text = My.Application.Info.ProductName

        
        ' RadioButton1 starts checked, so the minutes box starts disabled.
        If RadioButton2.Checked Then
            NumericUpDown1.Enabled = True
            Label1.Enabled = True
        Else
            NumericUpDown1.Enabled = False
            Label1.Enabled = False

        End If

    End Sub

  
    ''' <summary>
    ''' Both radio buttons share GroupBox1, so checking either one raises this event, and this
    ''' handler covers both.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton2.Checked Then
            NumericUpDown1.Enabled = True
            Label1.Enabled = True
        Else
            NumericUpDown1.Enabled = False
            Label1.Enabled = False
        End If
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Me.AcceptButton = OK_Button
    End Sub
End Class
