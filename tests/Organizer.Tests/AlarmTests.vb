''' <summary>
''' Drives the program's alarm features end to end on the forms' thread, each test starting from a
''' fresh state through Zacni. Nastavi arms the main window's alarm and returns the texts of any
''' message boxes it raised, so an empty list means the time was accepted. IzberiMoznost answers a
''' ringing alarm: it closes AlarmMessage and picks snooze or shut down in ChooseAlarmOption. The
''' Pocakaj waits let the program's timers really fire, so every check here depends on real elapsed
''' time.
''' </summary>
Public Class AlarmTests

    ''' <summary>
    ''' Sets the alarm of the main window to today at the given time and presses Turn on.
    ''' </summary>
    Private Function Nastavi(ByVal cas As Date) As List(Of String)
        ' Only the time of day of cas is used, with today's date, so a cas past midnight, such as
        ' Now.AddMinutes(2) at 23:59, is set on today.
        Glavno.DatePicker.Value = Today
        Glavno.TimePicker.Value = cas
        Return Odgovarjaj(Sub() Glavno.TurnOnButton.PerformClick())
    End Function

    ''' <summary>
    ''' Used only while AlarmMessage is open: Odprto returns Nothing otherwise, and the Button1 call
    ''' then throws, failing the test at this point.
    ''' </summary>
    Private Sub IzberiMoznost(ByVal dremez As Boolean, Optional ByVal minute As Integer = 1)
        CType(Odprto("AlarmMessage"), Global.Organizer.AlarmMessage).Button1.PerformClick()
        Pocakaj(200)
        ' Both radio buttons are set explicitly, so the choice does not depend on which one the
        ' dialog had checked last time.
        Okna.ChooseAlarmOption.RadioButton2.Checked = dremez
        Okna.ChooseAlarmOption.RadioButton1.Checked = Not dremez
        ' minute must lie in the control's Minimum to Maximum range, or setting Value throws.
        Okna.ChooseAlarmOption.NumericUpDown1.Value = minute
        Okna.ChooseAlarmOption.OK_Button.PerformClick()
        Pocakaj(200)
    End Sub

    <Fact>
    Public Sub Turn_on_refuses_a_past_time_and_arms_a_later_one()
        V_UI(Sub()
                 Zacni()
                 ' Two minutes ago is refused with one message box, and the alarm stays off:
                 ' status word 32 and the refresh timer stopped.
                 Assert.Equal({Beseda(169)}, Nastavi(Now.AddMinutes(-2)))
                 Assert.Equal(Beseda(32), Glavno.AlarmStatusLabel.Text)
                 Assert.False(Glavno.RefreshTimer.Enabled)
                 ' Two minutes ahead raises no message, arms the alarm (status word 33) and locks
                 ' both pickers.
                 Assert.Empty(Nastavi(Now.AddMinutes(2)))
                 Assert.Equal(Beseda(33), Glavno.AlarmStatusLabel.Text)
                 Assert.False(Glavno.TimePicker.Enabled)
                 Assert.False(Glavno.DatePicker.Enabled)
                 ' A second click on the same button turns the alarm off again and unlocks the
                 ' time picker.
                 Glavno.TurnOnButton.PerformClick()
                 Assert.Equal(Beseda(32), Glavno.AlarmStatusLabel.Text)
                 Assert.True(Glavno.TimePicker.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub Alarm_rings_at_the_set_second_and_shut_down_ends_it()
        ' The language file's unused lines are left blank.
        Dim jezik As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lang", "English.lng")
        Dim izvirnik As String = File.ReadAllText(jezik)
        ' Only a line that is exactly "unused=" with a CRLF on both sides matches; one at the very
        ' start or end of the file is left as it is.
        File.WriteAllText(jezik, izvirnik.Replace(vbCrLf & "unused=" & vbCrLf, vbCrLf & vbCrLf))
        Try
            V_UI(Sub()
                     Zacni()
                     Nastavi(Now.AddSeconds(2))
                     ' Arming two seconds ahead and waiting 3.5 s leaves the alarm timer 1.5 s of
                     ' slack to ring.
                     Pocakaj(3500)
                     Assert.NotNull(Odprto("AlarmFullScreen"))
                     Assert.NotNull(Odprto("AlarmMessage"))
                     ' Once it rings, the status shows the off word again before the user answers.
                     Assert.Equal(Beseda(32), Glavno.AlarmStatusLabel.Text)
                     IzberiMoznost(False)
                     Assert.Null(Odprto("AlarmFullScreen"))
                     Assert.Null(Odprto("ChooseAlarmOption"))
                     Assert.Equal(Beseda(34), Glavno.TurnOnButton.Text)
                 End Sub)
        Finally
            ' Runs even when an assertion fails, so the next test reads the unchanged language
            ' file.
            File.WriteAllText(jezik, izvirnik)
        End Try
    End Sub

    <Fact>
    Public Sub Snooze_counts_down_rings_at_zero_and_shut_down_stops_it()
        V_UI(Sub()
                 Zacni()
                 ' With a 500 ms interval each snooze minute passes in half a second, so a snooze
                 ' of 2 reaches 0 after about 1000 ms.
                 Glavno.SnoozeTimer.Interval = 500
                 ' The full-screen alarm is shown directly, without arming, so the test starts
                 ' from a ringing state.
                 Okna.AlarmFullScreen.Show()
                 Pocakaj(200)
                 IzberiMoznost(True, 2)
                 ' The first reading has a space after word 172; each later tick writes ", "
                 ' before the count.
                 Assert.Equal(Beseda(172) & " 2 " & Beseda(173), Glavno.AlarmStatusLabel.Text)
                 Assert.Null(Odprto("AlarmFullScreen"))
                 Pocakaj(500)
                 Assert.Equal(Beseda(172) & ", 1 " & Beseda(173), Glavno.AlarmStatusLabel.Text)
                 Assert.Null(Odprto("AlarmFullScreen"))
                 Pocakaj(500)
                 Assert.Equal(Beseda(172) & ", 0 " & Beseda(173), Glavno.AlarmStatusLabel.Text)
                 ' At zero the alarm rings again with the full screen.
                 Assert.NotNull(Odprto("AlarmFullScreen"))
                 IzberiMoznost(False)
                 ' 700 ms is more than one interval, so a tick left running would show up before
                 ' the timer check.
                 Pocakaj(700)
                 Assert.False(Glavno.SnoozeTimer.Enabled)
                 Assert.Equal(Beseda(32), Glavno.AlarmStatusLabel.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Task_alarm_shows_its_reminder_at_its_time()
        V_UI(Sub()
                 Zacni()
                 ' The task's alarm time is two seconds ahead and written as today's
                 ' current-culture long time string; the file is written after Zacni, so the
                 ' program must pick it up during the wait.
                 ZapisiDan(Today, Vrstica("Call the bank", Now.AddSeconds(2).ToLongTimeString(), "High"))
                 Pocakaj(3000)
                 Dim opomnik = CType(Odprto("AlarmNormalScreen"), Global.Organizer.AlarmNormalScreen)
                 Assert.Equal("Call the bank", opomnik.Label1.Text)
                 Assert.NotNull(opomnik.PictureBox1.Image)
                 opomnik.Button1.PerformClick()
                 Assert.Null(Odprto("AlarmNormalScreen"))
             End Sub)
    End Sub

    <Fact>
    Public Sub Exit_while_armed_asks_first()
        V_UI(Sub()
                 Zacni()
                 Nastavi(Now.AddMinutes(2))
                 ' No keeps the program running; the question is words 167 and 168 joined by a
                 ' lone carriage return, Chr(13).
                 Dim vprasanja = Odgovarjaj(Sub() Glavno.ExitToolStripMenuItem.PerformClick(), DialogResult.No)
                 Assert.Equal({Beseda(167) & Chr(13) & Beseda(168)}, vprasanja)
                 Assert.True(Glavno.Visible)
                 Odgovarjaj(Sub() Glavno.ExitToolStripMenuItem.PerformClick(), DialogResult.Yes)
                 ' Yes closes Main, so no visible form has that name any more.
                 Assert.Null(Odprto("Main"))
             End Sub)
    End Sub
End Class
