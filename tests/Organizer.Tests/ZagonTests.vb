Imports System.Drawing
Imports System.Reflection

Public Class ZagonTests

    <Fact>
    Public Sub Main_loads_English_words_and_todays_tasks()
        V_UI(Sub()
                 Zacni()
                 Glavno.Close()
                 Pocakaj(100)
                 ' An empty day file must load as a day with zero tasks and must not stop Main
                 ' from opening.
                 File.WriteAllText(Dan(Today), "")
                 Glavno.Show()
                 Pocakaj(300)
                 Assert.NotNull(Odprto("Main"))
                 Assert.Empty(Glavno.TasksList.Items)
                 Glavno.Close()
                 Pocakaj(100)
                 ' Two rows are written, and only the second has a time, which the list must show
                 ' in sub-item 4.
                 ZapisiDan(Today, Vrstica("Dentist"), Vrstica("Shopping", "23:59:59"))
                 Glavno.Show()
                 Pocakaj(600)
                 Assert.Equal("File", Glavno.FileToolStripMenuItem.Text)
                 ' The toolstrip's bottom edge must fall inside the top panel, so it is neither
                 ' hidden nor pushed below the panel.
                 Assert.InRange(Glavno.ToolStrip1.Bottom, 1, Glavno.ToolStripContainer1.TopToolStripPanel.Height)
                 Assert.Equal("Subject", Glavno.clhSubject.Text)
                 Assert.Equal("Tasks - " & Today.ToShortDateString(), Glavno.TasksGroupBox.Text)
                 Assert.Equal({"Dentist", "Shopping"}, Zadeve(Glavno.TasksList))
                 Assert.Equal("23:59:59", Glavno.TasksList.Items(1).SubItems(4).Text)
                 ' The status text counts the rows loaded from the day file, giving two here.
                 Assert.Equal("2 tasks for today.", Glavno.CalendarStatusLabel.Text)
             End Sub)
    End Sub
End Class
