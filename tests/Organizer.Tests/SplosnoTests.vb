Imports System.Drawing
Imports System.Reflection
Imports Microsoft.Win32

Public Class SplosnoTests

    ''' <summary>
    ''' Looks up a non-public instance method by name on the object's runtime type and calls it with
    ''' e as its only argument, so protected handlers such as OnDoubleClick or OnBalloonTipClicked
    ''' can be raised without real mouse input.
    ''' </summary>
    Private Sub Sprozi(ByVal predmet As Object, ByVal dogodek As String, ByVal e As EventArgs)
        predmet.GetType().GetMethod(dogodek, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(predmet, {e})
    End Sub

    <Fact>
    Public Sub Clock_ticks_and_a_double_click_shows_it_on_the_whole_screen()
        V_UI(Sub()
                 Zacni()
                 Dim ura = Glavno.AnalogClock1
                 ' Both bitmaps match the clock's size, so a pixel index maps one-to-one onto the
                 ' client area.
                 Dim prej As New Bitmap(ura.Width, ura.Height), potem As New Bitmap(ura.Width, ura.Height)
                 ura.DrawToBitmap(prej, ura.ClientRectangle)
                 ' The second snapshot is taken just over a second after the first, so a ticking
                 ' clock must have redrawn at least one pixel in between.
                 Pocakaj(1100)
                 ura.DrawToBitmap(potem, ura.ClientRectangle)
                 ' Each flat index i becomes the point (i Mod Width, i \ Width): with a width of
                 ' 100, i = 250 is (50, 2); the assert passes if any one pixel differs.
                 Assert.Contains(Enumerable.Range(0, ura.Width * ura.Height), Function(i) prej.GetPixel(i Mod ura.Width, i \ ura.Width) <> potem.GetPixel(i Mod ura.Width, i \ ura.Width))
                 Sprozi(ura, "OnDoubleClick", EventArgs.Empty)
                 Pocakaj(200)
                 Dim cel = Okna.AnalogClockFullScreen
                 Assert.True(cel.Visible)
                 ' The full-screen window has to cover the primary screen's bounds exactly, not
                 ' merely be visible.
                 Assert.Equal(Screen.PrimaryScreen.Bounds, cel.Bounds)
                 ' Double-clicking the clock inside the full-screen window must close that window
                 ' again.
                 Sprozi(cel.AnalogClock1, "OnDoubleClick", EventArgs.Empty)
                 Assert.Null(Odprto("AnalogClockFullScreen"))
             End Sub)
    End Sub

    <Fact>
    Public Sub Start_shows_the_splash_screen_and_the_tip_which_close_and_cycle()
        V_UI(Sub()
                 ' LastTip starts at 8, and the tip shown at start is expected to end with
                 ' Beseda(187).
                 Global.Organizer.My.MySettings.Default.LastTip = 8
                 Zacni(kakor_prvic:=True)
                 Assert.NotNull(Odprto("SplashScreen"))
                 Dim namig = Okna.TipOfTheDay
                 Assert.True(namig.Visible)
                 Assert.EndsWith(Beseda(187), namig.TextBox1.Text)
                 ' The wait lets the splash screen close on its own and the main form drop its
                 ' wait cursor.
                 Pocakaj(3000)
                 Assert.Null(Odprto("SplashScreen"))
                 Assert.False(Glavno.UseWaitCursor)

                 ' Button1 and Button2 step forward and back: 187 goes to 195 and returns to 187.
                 namig.Button1.PerformClick()
                 Assert.EndsWith(Beseda(195), namig.TextBox1.Text)
                 namig.Button2.PerformClick()
                 Assert.EndsWith(Beseda(187), namig.TextBox1.Text)
                 namig.Button1.PerformClick()
                 namig.Button3.PerformClick()
                 ' Stepping forward once and then pressing Button3 leaves LastTip at 9, one above
                 ' its starting value.
                 Assert.Equal(9, Global.Organizer.My.MySettings.Default.LastTip)
                 Glavno.TipOfTheDayToolStripMenuItem.PerformClick()
                 ' Reopening from the menu shows the same text as at start, even though LastTip is
                 ' now 9.
                 Assert.EndsWith(Beseda(187), Okna.TipOfTheDay.TextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Exit_stores_the_note_size_and_position_and_the_next_start_shows_them()
        V_UI(Sub()
                 Zacni()
                 ' The setting is written before Exit, so the size and position are stored when
                 ' the form closes.
                 Registry.SetValue(Kljuc, "remember last position of main window", "True")
                 Glavno.NotesTextBox.Text = "Buy milk"
                 Glavno.Size = New Size(1000, 600)
                 Glavno.Location = New Point(30, 15)
                 Glavno.ExitToolStripMenuItem.PerformClick()
                 Assert.Null(Odprto("Main"))
                 ' The same form object is shown again, and the note, size and position are read
                 ' back from that second load.
                 Glavno.Show()
                 Pocakaj(300)
                 Assert.Equal("Buy milk", Glavno.NotesTextBox.Text)
                 Assert.Equal(New Size(1000, 600), Glavno.Size)
                 Assert.Equal(New Point(30, 15), Glavno.Location)
             End Sub)
    End Sub

    <Fact>
    Public Sub Balloon_click_turns_the_warning_off()
        V_UI(Sub()
                 Zacni(kakor_prvic:=True)
                 ' A start run with kakor_prvic:=True has no value yet for the warning, so the
                 ' balloon click is what creates it.
                 Assert.Null(Registry.GetValue(Kljuc, "notify icon warning", Nothing))
                 Sprozi(Glavno.NotifyIcon1, "OnBalloonTipClicked", EventArgs.Empty)
                 Assert.Equal("False", Registry.GetValue(Kljuc, "notify icon warning", Nothing))
             End Sub)
    End Sub

    <Fact>
    Public Sub About_shows_the_version_and_Help_the_help_text()
        V_UI(Sub()
                 Zacni()
                 Glavno.AboutToolStripMenuItem.PerformClick()
                 Pocakaj(200)
                 ' The expected text is built from the version of the assembly that holds Main, so
                 ' the test does not pin a version number.
                 Assert.Equal("Version " & GetType(Global.Organizer.Main).Assembly.GetName().Version.ToString(), Okna.About.Version.Text)
                 Assert.Equal("Organizer", Okna.About.ApplicationTitle.Text)
                 Glavno.HelpToolStripButton1.PerformClick()
                 Pocakaj(200)
                 Assert.StartsWith(Beseda(138), Okna.Help.TextBox1.Text)
                 Assert.EndsWith(Beseda(146), Okna.Help.TextBox1.Text)
             End Sub)
    End Sub
End Class
