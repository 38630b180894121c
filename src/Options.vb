''' <summary>
''' Settings dialog. Each setting is stored under the key that Main.preberi reads; the check boxes
''' and colour buttons carry their value name in Tag and their default in the designer.
''' </summary>
Public Class Options

    ''' <summary>
    ''' The note backgrounds in the order of their list, as branje_nastavitev matches them.
    ''' </summary>
    Dim ozadja() As String = {"Classic", "Orange", "Red", "White"}

    ''' <summary>
    ''' The value goes to the registry under the current user, and the key is created if it is
    ''' missing; Integers such as colours and indexes are stored as DWORD values, and everything
    ''' else, Booleans included, is stored as text.
    ''' </summary>
    Public Sub zapisi(ByVal value_name As String, ByVal value As Object)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\EvraVan\Organizer 2.0\", value_name, value)
    End Sub

    ''' <summary>
    ''' Options_Load and OK_Button_Click both loop over this array and use each box's Tag as the
    ''' value name. A check box added here is therefore loaded and saved with no further code, but
    ''' it needs a Tag.
    ''' </summary>
    Private Function zastavice() As CheckBox()
        Return New CheckBox() {ShowTodayCheckBox, ShowTodayCircleCheckBox, ShowWeekNumbersCheckBox, RememberPositionCheckBox, RememberSizeCheckBox, _
                               SaveColumnsCheckBox, SaveNotesCheckBox, StartCheckBox, NotifyIconWarningCheckBox, SplashScreenCheckBox}
    End Function

    ''' <summary>
    ''' Each button's Tag names its registry value, and its designer BackColor is the default used
    ''' when nothing is stored yet.
    ''' </summary>
    Private Function barve() As Button()
        Return New Button() {InnerColorButton, OuterColorButton, HandColorButton, SecondHandColorButton}
    End Function

    ''' <summary>
    ''' The entries keep the order of the indexes passed in, so a combo box's SelectedIndex relates
    ''' to these indexes. For example, besede(60, 61) puts word(60) at index 0.
    ''' </summary>
    Private Function besede(ByVal ParamArray indeksi() As Integer) As Object()
        Return Array.ConvertAll(indeksi, Function(indeks) Main.word(indeks))
    End Function

    Private Sub napisi_vse_besede()
        Text = Main.word(38)
        LanguageGroupBox.Text = Main.word(39)
        ClockGroupBox.Text = Main.word(18)
        CaptionTypeLabel.Text = Main.word(40)
        ' The order 60 to 63 is relied on in OK_Button_Click, which stores word(60 +
        ' SelectedIndex).
        CaptionTypeComboBox.Items.AddRange(besede(60, 61, 62, 63))
        CaptionLabel.Text = Main.word(42)
        InnerColorButton.Text = Main.word(43)
        OuterColorButton.Text = Main.word(44)
        HandColorButton.Text = Main.word(45)
        SecondHandColorButton.Text = Main.word(46)
        NumberStyleLabel.Text = Main.word(47)
        NumberStyleComboBox.Items.AddRange(besede(48, 49, 50))
        HandsStyleLabel.Text = Main.word(51)
        ' Only two styles are listed, so the stored hands style is 0 or 1.
        HandsStyleComboBox.Items.AddRange(besede(52, 54))
        CalendarGroupBox.Text = Main.word(17)
        ShowTodayCheckBox.Text = Main.word(55)
        ShowTodayCircleCheckBox.Text = Main.word(56)
        ShowWeekNumbersCheckBox.Text = Main.word(57)
        FirstDayLabel.Text = Main.word(58)
        ' Monday to Sunday are 0 to 6 and the default is 7, as Calendar.FirstDayOfWeek takes them.
        FirstDayComboBox.Items.AddRange(besede(79, 80, 81, 82, 83, 84, 85, 59))
        NotesGroupBox.Text = Main.word(36)
        FontButton.Text = Main.word(64)
        BackgroundLabel.Text = Main.word(65)
        ' The order must match ozadja, because the selected index is stored as ozadja's text at
        ' that position.
        BackgroundComboBox.Items.AddRange(besede(66, 67, 68, 69))
        MainWindowGroupBox.Text = Main.word(70)
        RememberPositionCheckBox.Text = Main.word(71)
        RememberSizeCheckBox.Text = Main.word(72)
        SaveColumnsCheckBox.Text = Main.word(73)
        SaveNotesCheckBox.Text = Main.word(74)
        StartCheckBox.Text = Main.word(75)
        NotifyIconWarningCheckBox.Text = Main.word(76)
        SplashScreenCheckBox.Text = Main.word(77)
        OK_Button.Text = Main.word(117)
        Cancel_Button.Text = Main.word(78)
    End Sub

    Private Sub pobarvaj(ByVal gumb As Button, ByVal barva As Color)
        gumb.BackColor = barva
        ' Dark colours get white text so the label stays readable. Black has a brightness of 0 and
        ' gets white text, while yellow (255, 255, 0) has exactly 0.5 and gets black text.
        gumb.ForeColor = If(barva.GetBrightness() < 0.5, Color.White, Color.Black)
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        napisi_vse_besede()
        ' FindStringExact returns -1 when the stored text is not in the list, and Math.Max turns
        ' that into the first entry.
        LanguageComboBox.SelectedIndex = Math.Max(0, LanguageComboBox.FindStringExact(Main.preberi("language", "English")))
        CaptionTypeComboBox.SelectedIndex = Math.Max(0, CaptionTypeComboBox.FindStringExact(Main.preberi("caption type", "Caption...")))
        CaptionTextBox.Text = Main.preberi("caption", "Organizer")
        For Each gumb As Button In barve()
            ' Colours are kept in Win32 form, so only red, green and blue are kept and any alpha
            ' is lost.
            pobarvaj(gumb, ColorTranslator.FromWin32(Main.preberi(gumb.Tag, ColorTranslator.ToWin32(gumb.BackColor))))
        Next
        For Each zastavica As CheckBox In zastavice()
            zastavica.Checked = Main.preberi(zastavica.Tag, zastavica.Checked)
        Next
        ' These indexes are applied as stored, so a stored value must lie within the list's range.
        NumberStyleComboBox.SelectedIndex = Main.preberi("number style", 1)
        HandsStyleComboBox.SelectedIndex = Main.preberi("hands style", 1)
        FirstDayComboBox.SelectedIndex = Main.preberi("first day of week", 7)
        FontLabel.Text = Main.preberi("font", "Tahoma, 12 pt")
        ' A stored name that is not in ozadja gives -1, which falls back to index 0, "Classic".
        BackgroundComboBox.SelectedIndex = Math.Max(0, Array.IndexOf(ozadja, Main.preberi("note background", "Classic")))
    End Sub

    Private Sub ColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InnerColorButton.Click, OuterColorButton.Click, HandColorButton.Click, SecondHandColorButton.Click
        ' The dialog opens on the button's current colour, and a cancelled dialog leaves the
        ' button unchanged.
        Using izbira As New ColorDialog With {.Color = sender.BackColor}
            If izbira.ShowDialog() = DialogResult.OK Then pobarvaj(sender, izbira.Color)
        End Using
    End Sub

    ''' <summary>
    ''' branje_nastavitev cuts the name and a two-digit size out of text such as "Tahoma, 12 pt",
    ''' so the dialog offers sizes 10 to 99 only.
    ''' </summary>
    Private Sub FontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontButton.Click
        Using izbira As New FontDialog With {.Font = Main.NotesTextBox.Font, .MinSize = 10, .MaxSize = 99}
            ' CInt rounds half to even, so 10.5 pt is saved as 10 and 11.5 pt as 12.
            If izbira.ShowDialog() = DialogResult.OK Then FontLabel.Text = izbira.Font.Name & ", " & CInt(izbira.Font.SizeInPoints) & " pt"
        End Using
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        zapisi("language", LanguageComboBox.Text)
        zapisi("caption", CaptionTextBox.Text)
        For Each gumb As Button In barve()
            zapisi(gumb.Tag, ColorTranslator.ToWin32(gumb.BackColor))
        Next
        For Each zastavica As CheckBox In zastavice()
            zapisi(zastavica.Tag, zastavica.Checked)
        Next
        zapisi("number style", NumberStyleComboBox.SelectedIndex)
        zapisi("hands style", HandsStyleComboBox.SelectedIndex)
        zapisi("first day of week", FirstDayComboBox.SelectedIndex)
        zapisi("font", FontLabel.Text)
        ' The background is saved as its name rather than its index, and Options_Load maps it back
        ' through ozadja.
        zapisi("note background", ozadja(BackgroundComboBox.SelectedIndex))

        ' The main window reads the chosen language first, so that the caption type is stored
        ' in the words that WindowStateTimer_Tick compares it with. The note being typed is kept,
        ' and the list shows today's tasks again, as the caption that posodobi writes says.
        Dim zabelezka As String = Main.NotesTextBox.Text
        Main.posodobi()
        ' For example, index 2 stores word(62) of the newly loaded language, which
        ' WindowStateTimer_Tick matches to show today's date as the caption.
        zapisi("caption type", Main.word(60 + CaptionTypeComboBox.SelectedIndex))
        Main.branje_nastavitev()
        Main.NotesTextBox.Text = zabelezka
        Main.odpri_seznam_opravil_za_danes()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Values are written only in OK_Button_Click, so closing here leaves every stored setting
        ' as it was.
        Me.Close()
    End Sub
End Class
