Imports System.Drawing

''' <summary>
''' Each test starts through Zacni with an empty tasks folder and checks the list view and the day
''' file on disk together.
''' </summary>
Public Class OpravilaTests

    <Fact>
    Public Sub Add_writes_the_day_file_that_reads_back_as_written()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("Dentist")
                 ' The menu item is used for the second task, so both Add paths are shown to
                 ' append to the same day file.
                 DodajOpravilo("Shopping", Glavno.AddToolStripMenuItem)
                 Assert.Equal({"Dentist", "Shopping"}, Zadeve(Glavno.TasksList))
                 ' Each row has five tab-separated fields: subject, priority, due date, alarm flag
                 ' and alarm time, with "No" and "-" when no alarm is set. RemoveEmptyEntries
                 ' drops the empty piece after the last CRLF.
                 Assert.Equal({String.Join(vbTab, "Dentist", "Normal", Today.ToShortDateString(), "No", "-"),
                               String.Join(vbTab, "Shopping", "Normal", Today.ToShortDateString(), "No", "-")},
                              File.ReadAllText(Dan(Today)).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
                 ' Disposing Main makes the next Glavno return a new default instance, so the rows
                 ' shown after Show come from the day file alone.
                 Glavno.Dispose()
                 Glavno.Show()
                 Pocakaj(300)
                 Assert.Equal({"Dentist", "Shopping"}, Zadeve(Glavno.TasksList))
                 ' SubItems(3) is the alarm flag column read back from the file.
                 Assert.Equal("No", Glavno.TasksList.Items(1).SubItems(3).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Add_refuses_an_empty_subject_and_a_past_alarm_time()
        V_UI(Sub()
                 Zacni()
                 ' An empty subject is refused with the single message word 179.
                 Assert.Equal({Beseda(179)}, DodajOpravilo(""))
                 Glavno.tsbAddTask.PerformClick()
                 Pocakaj(300)
                 Dodaj.TextBox1.Text = "Breakfast"
                 Dodaj.RadioButton1.Checked = True
                 ' With the alarm on, midnight is earlier than now on today's date except in the
                 ' very first second of the day, so OK is refused with that literal message.
                 Dodaj.DateTimePicker2.Text = "0:00:00"
                 Assert.Equal({"Time is up!"}, Odgovarjaj(Sub() Dodaj.ButtonOK.PerformClick()))
                 ' A refused task leaves neither a day file nor a row.
                 Assert.False(File.Exists(Dan(Today)))
                 Assert.Empty(Glavno.TasksList.Items)
             End Sub)
    End Sub

    <Fact>
    Public Sub Edit_rewrites_the_row_and_a_new_due_date_moves_the_task()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("Dentist")
                 DodajOpravilo("Shopping")
                 Izberi(1)
                 Glavno.tsbEditTask.PerformClick()
                 Pocakaj(300)
                 ' The edit dialog opens filled from the selected second row.
                 Assert.Equal("Shopping", Dodaj.TextBox1.Text)
                 Dodaj.TextBox1.Text = "Market"
                 Odgovarjaj(Sub() Dodaj.ButtonOK.PerformClick())
                 Assert.Equal({"Dentist", "Market"}, Zadeve(Glavno.TasksList))
                 ' A changed subject is rewritten in place, keeping the row's position and the day
                 ' file.
                 Assert.Contains("Market" & vbTab, File.ReadAllText(Dan(Today)))

                 Izberi(0)
                 Glavno.EditToolStripMenuItem1.PerformClick()
                 Pocakaj(300)
                 ' A new due date removes the task from today's list, switches the shown day to
                 ' tomorrow, as the group box caption proves, and writes it to tomorrow's file,
                 ' while today's file keeps only Market.
                 Dodaj.DateTimePicker1.Value = Today.AddDays(1)
                 Odgovarjaj(Sub() Dodaj.ButtonOK.PerformClick())
                 Assert.Equal({"Dentist"}, Zadeve(Glavno.TasksList))
                 Assert.Equal("Tasks - " & Today.AddDays(1).ToShortDateString(), Glavno.TasksGroupBox.Text)
                 Assert.StartsWith("Dentist" & vbTab, File.ReadAllText(Dan(Today.AddDays(1))))
                 Assert.StartsWith("Market" & vbTab, File.ReadAllText(Dan(Today)))
             End Sub)
    End Sub

    <Fact>
    Public Sub Move_keeps_within_the_list_and_saves_the_order()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("One")
                 DodajOpravilo("Two")
                 ' With nothing selected Move up is off; with the first row selected only Move
                 ' down is on.
                 Assert.False(Glavno.tsbMoveUp.Enabled)
                 Izberi(0)
                 Assert.False(Glavno.tsbMoveUp.Enabled)
                 Assert.True(Glavno.tsbMoveDown.Enabled)
                 Glavno.tsbMoveDown.PerformClick()
                 Pocakaj(100)
                 Assert.Equal({"Two", "One"}, Zadeve(Glavno.TasksList))
                 ' Once the selected task is on the last row, both Move down items turn off.
                 Assert.False(Glavno.MoveDownToolStripMenuItem.Enabled)
                 Assert.False(Glavno.tsbMoveDown.Enabled)
                 ' The day file follows the new order at once, with no wait after the click.
                 Assert.StartsWith("Two" & vbTab, File.ReadAllText(Dan(Today)))
                 Glavno.MoveUpToolStripMenuItem.PerformClick()
                 ' The menu's Move up acts on the same selected task and restores the first order
                 ' in the file.
                 Assert.StartsWith("One" & vbTab, File.ReadAllText(Dan(Today)))
             End Sub)
    End Sub

    <Fact>
    Public Sub Removing_the_last_task_deletes_the_day_file()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("One")
                 DodajOpravilo("Two")
                 Izberi(0)
                 Glavno.tsbDeleteTask.PerformClick()
                 Assert.Equal({"Two"}, Zadeve(Glavno.TasksList))
                 ' Deleting one row rewrites the file with the rows that remain.
                 Assert.StartsWith("Two" & vbTab, File.ReadAllText(Dan(Today)))
                 Izberi(0)
                 Glavno.RemoveToolStripMenuItem.PerformClick()
                 Assert.Empty(Glavno.TasksList.Items)
                 ' Removing the last row deletes the day file instead of leaving it empty.
                 Assert.False(File.Exists(Dan(Today)))
             End Sub)
    End Sub

    <Fact>
    Public Sub Calendar_shows_a_day_and_the_status_bar_counts_and_shows_today()
        V_UI(Sub()
                 Zacni()
                 ' With no file for today the status shows word 25.
                 Assert.Equal(Beseda(25), Glavno.CalendarStatusLabel.Text)
                 ZapisiDan(Today, Vrstica("One"), Vrstica("Two"), Vrstica("Three"))
                 ZapisiDan(Today.AddDays(2), Vrstica("Later"))
                 ' Both files are written by hand; the wait lets the program count today's three
                 ' tasks, and the file two days ahead is not counted.
                 Pocakaj(500)
                 Assert.Equal("3 tasks for today.", Glavno.CalendarStatusLabel.Text)
                 ' Choosing a day on the calendar loads that day's file into the list.
                 Glavno.Calendar.SetDate(Today.AddDays(2))
                 Assert.Equal({"Later"}, Zadeve(Glavno.TasksList))
                 Assert.Equal("Tasks - " & Today.AddDays(2).ToShortDateString(), Glavno.TasksGroupBox.Text)
                 ' Clicking the status label goes back to today's tasks.
                 Glavno.CalendarStatusLabel.PerformClick()
                 Assert.Equal({"One", "Two", "Three"}, Zadeve(Glavno.TasksList))
                 Assert.Equal("Tasks - " & Today.ToShortDateString(), Glavno.TasksGroupBox.Text)
                 DodajOpravilo("Four")
                 ' The new task is appended to the hand-written file: 3 rows plus 1 gives 4.
                 Assert.Equal(4, File.ReadAllText(Dan(Today)).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length)
             End Sub)
    End Sub

    <Fact>
    Public Sub New_empties_the_shown_day_after_the_question()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("One")
                 Dim vprasanja = Odgovarjaj(Sub() Glavno.NewToolStripButton1.PerformClick(), DialogResult.No)
                 ' The question is word 174, a space, the shown date, ". " and word 168; No keeps
                 ' the day file.
                 Assert.Equal({Beseda(174) & " " & Today.ToShortDateString() & ". " & Beseda(168)}, vprasanja)
                 Assert.True(File.Exists(Dan(Today)))
                 ' The menu item asks the same question; Yes empties the list and deletes the
                 ' file.
                 Odgovarjaj(Sub() Glavno.NewToolStripMenuItem.PerformClick(), DialogResult.Yes)
                 Assert.Empty(Glavno.TasksList.Items)
                 Assert.False(File.Exists(Dan(Today)))
             End Sub)
    End Sub

    <Fact>
    Public Sub Save_and_open_write_and_read_a_list_file_through_their_dialogs()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("One")
                 DodajOpravilo("Two")
                 Dim seznam As String = Path.Combine(Imenik, "list.txt")
                 Odgovarjaj(Sub() Glavno.SaveToolStripButton1.PerformClick(), datoteka:=seznam)
                 ' The saved list is the day file's text exactly.
                 Assert.Equal(File.ReadAllText(Dan(Today)), File.ReadAllText(seznam))
                 Glavno.Calendar.SetDate(Today.AddDays(1))
                 Assert.Empty(Glavno.TasksList.Items)
                 ' Opening loads the list into the shown day, tomorrow, which was empty.
                 Odgovarjaj(Sub() Glavno.OpenToolStripMenuItem.PerformClick(), datoteka:=seznam)
                 Assert.Equal({"One", "Two"}, Zadeve(Glavno.TasksList))
                 Assert.Equal("Normal", Glavno.TasksList.Items(1).SubItems(1).Text)
                 ' The first row's alarm time field is empty rather than "-".
                 File.WriteAllText(seznam, String.Join(vbTab, "Gym", "Low", Today.ToShortDateString(), "No", "") & vbCrLf & Vrstica("Dentist") & vbCrLf)
                 Assert.Empty(Odgovarjaj(Sub() Glavno.OpenToolStripMenuItem.PerformClick(), datoteka:=seznam))
                 Assert.Equal({"Gym", "Dentist"}, Zadeve(Glavno.TasksList))
                 ' Such a row opens with no message box and keeps its empty field.
                 Assert.Equal("", Glavno.TasksList.Items(0).SubItems(4).Text)
                 Odgovarjaj(Sub() Glavno.NewToolStripButton1.PerformClick(), DialogResult.Yes)
                 Assert.Empty(Glavno.TasksList.Items)
             End Sub)
    End Sub

    ''' <summary>
    ''' The pixel rows of a page that hold ink, counted as bands of text lines.
    ''' </summary>
    Private Function Pasovi(ByVal stran As Bitmap) As Integer
        ' Counts the changes from an inkless pixel row to an inked one, so each run of inked rows
        ' is one band. A pixel is ink when its red part is below 128, and only every second column
        ' is read. Example: two text lines with white rows between them give 2; lines that touch
        ' with no white row count as 1.
        Dim stevilo As Integer = 0
        Dim prej As Boolean = False
        For y As Integer = 0 To stran.Height - 1
            Dim crnilo As Boolean = False
            For x As Integer = 0 To stran.Width - 1 Step 2
                If stran.GetPixel(x, y).R < 128 Then crnilo = True : Exit For
            Next
            If crnilo AndAlso Not prej Then stevilo += 1
            prej = crnilo
        Next
        Return stevilo
    End Function

    <Fact>
    Public Sub Print_puts_every_row_on_the_page_for_every_job()
        V_UI(Sub()
                 Zacni()
                 DodajOpravilo("Dentist")
                 DodajOpravilo("Shopping")
                 DodajOpravilo("Market")
                 Dim prvi As New Zajem(), drugi As New Zajem()
                 Glavno.PrintDocument1.PrintController = prvi
                 Odgovarjaj(Sub() Glavno.PrintToolStripButton1.PerformClick())
                 Glavno.PrintDocument1.PrintController = drugi
                 Odgovarjaj(Sub() Glavno.PrintToolStripMenuItem.PerformClick())
                 ' Three tasks must give exactly three bands, so nothing else on the page holds
                 ' ink, and Single() throws if the job made more than one page.
                 Assert.Equal(3, Pasovi(prvi.Strani.Single()))
                 Dim a As Bitmap = prvi.Strani(0), b As Bitmap = drugi.Strani.Single()
                 ' The job from the menu item must draw the same page as the one from the toolbar,
                 ' compared on a grid of every third pixel.
                 For y As Integer = 0 To a.Height - 1 Step 3
                     For x As Integer = 0 To a.Width - 1 Step 3
                         Assert.Equal(a.GetPixel(x, y), b.GetPixel(x, y))
                     Next
                 Next
             End Sub)
    End Sub
End Class
