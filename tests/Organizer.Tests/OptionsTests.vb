Imports System.Drawing
Imports Microsoft.Win32

''' <summary>
''' Opens the Options dialog through the main window's menu and checks both what it stores in the
''' registry under Kljuc and what the main window shows afterwards.
''' </summary>
Public Class OptionsTests

    Private Function Odpri() As Global.Organizer.Options
        Glavno.OptionsToolStripMenuItem.PerformClick()
        Pocakaj(200)
        ' The default instance is the dialog the menu click just opened.
        Return Okna.Options
    End Function

    <Fact>
    Public Sub OK_stores_what_the_dialog_shows_and_the_main_window_applies_it()
        V_UI(Sub()
                 Zacni()
                 Dim moznosti = Odpri()
                 ' These are the values shown after Zacni has reset the settings and deleted the
                 ' registry key.
                 Assert.False(moznosti.ShowWeekNumbersCheckBox.Checked)
                 Assert.Equal("Tahoma, 12 pt", moznosti.FontLabel.Text)
                 Assert.Equal("Quadric", moznosti.NumberStyleComboBox.Text)
                 moznosti.ShowWeekNumbersCheckBox.Checked = True
                 moznosti.InnerColorButton.BackColor = Color.Blue
                 ' The label's text is the font that OK stores, so no font dialog is needed.
                 moznosti.FontLabel.Text = "DejaVu Sans, 14 pt"
                 ' Index 2 is stored as the name "Red" and applied to the notes as FromWin32(192).
                 moznosti.BackgroundComboBox.SelectedIndex = 2
                 moznosti.NumberStyleComboBox.SelectedIndex = 2
                 ' Text typed in the notes before OK must survive the settings being applied.
                 Glavno.NotesTextBox.Text = "typed, not yet stored"
                 moznosti.OK_Button.PerformClick()

                 Assert.Equal("True", Registry.GetValue(Kljuc, "show week numbers", Nothing))
                 ' Colors are stored as Win32 integers, booleans as the strings "True" or "False".
                 Assert.Equal(ColorTranslator.ToWin32(Color.Blue), Registry.GetValue(Kljuc, "inner color", Nothing))
                 Assert.Equal("DejaVu Sans, 14 pt", Registry.GetValue(Kljuc, "font", Nothing))
                 Assert.Equal("Red", Registry.GetValue(Kljuc, "note background", Nothing))
                 Assert.True(Glavno.Calendar.ShowWeekNumbers)
                 Assert.Equal(Color.Blue.ToArgb(), Glavno.AnalogClock1.InnerColor.ToArgb())
                 Assert.Equal(14, Glavno.NotesTextBox.Font.Size)
                 Assert.Equal(ColorTranslator.FromWin32(192), Glavno.NotesTextBox.BackColor)
                 Assert.Equal(Global.Organizer.AnalogClock.NumberStyles.All, Glavno.AnalogClock1.NumberStyle)
                 Assert.Equal("typed, not yet stored", Glavno.NotesTextBox.Text)

                 ' Reopening the dialog reads back the stored values.
                 moznosti = Odpri()
                 Assert.True(moznosti.ShowWeekNumbersCheckBox.Checked)
                 Assert.Equal("Red", moznosti.BackgroundComboBox.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_stores_nothing()
        V_UI(Sub()
                 Zacni()
                 Dim moznosti = Odpri()
                 moznosti.ShowWeekNumbersCheckBox.Checked = True
                 moznosti.CaptionTextBox.Text = "Mine"
                 moznosti.Cancel_Button.PerformClick()
                 ' Zacni deleted the key tree, so Cancel leaving nothing behind reads as Nothing.
                 Assert.Null(Registry.GetValue(Kljuc, "show week numbers", Nothing))
                 Assert.Null(Registry.GetValue(Kljuc, "caption", Nothing))
                 Assert.False(Glavno.Calendar.ShowWeekNumbers)
             End Sub)
    End Sub

    <Fact>
    Public Sub Slovenski_shows_the_main_window_in_Slovenian_and_tasks_go_to_the_captions_day()
        V_UI(Sub()
                 Zacni()
                 ZapisiDan(Today, Vrstica("Dentist"))
                 Dim moznosti = Odpri()
                 moznosti.LanguageComboBox.SelectedItem = "Slovenski"
                 moznosti.OK_Button.PerformClick()
                 ' The main window's menus switch to Slovenian as soon as OK is pressed.
                 Assert.Equal("Datoteka", Glavno.FileToolStripMenuItem.Text)
                 ' Half a second with every modal window answered must raise no message box after
                 ' the switch.
                 Assert.Empty(Odgovarjaj(Sub() Pocakaj(500)))
                 Assert.Equal("Opravila - " & Today.ToShortDateString(), Glavno.TasksGroupBox.Text)
                 DodajOpravilo("Zobozdravnik")
                 Izberi(0)
                 Glavno.tsbMoveDown.PerformClick()
                 ' Zobozdravnik was appended after Dentist, so moving row 0 down puts it first;
                 ' both rows stay in the one day file for today.
                 Assert.Equal({Dan(Today)}, Directory.GetFiles(Imenik))
                 ' The new row's fields are written in Slovenian words (Normalna, Ne), while the
                 ' earlier Dentist row stays as written.
                 Assert.StartsWith(String.Join(vbTab, "Zobozdravnik", "Normalna", Today.ToShortDateString(), "Ne", "-") & vbCrLf & "Dentist", File.ReadAllText(Dan(Today)))
                 Glavno.Calendar.SetDate(Today.AddDays(1))
                 DodajOpravilo("Trgovina")
                 Assert.StartsWith("Trgovina" & vbTab, File.ReadAllText(Dan(Today.AddDays(1))))
                 Izberi(0)
                 Glavno.tsbEditTask.PerformClick()
                 Pocakaj(300)
                 Dodaj.DateTimePicker1.Value = Today.AddDays(2)
                 Odgovarjaj(Sub() Dodaj.ButtonOK.PerformClick())
                 ' Moving tomorrow's only task to another day deletes tomorrow's file.
                 Assert.False(File.Exists(Dan(Today.AddDays(1))))
                 Assert.StartsWith("Trgovina" & vbTab, File.ReadAllText(Dan(Today.AddDays(2))))
             End Sub)
    End Sub
End Class
