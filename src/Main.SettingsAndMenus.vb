' Restores saved settings from the current user's registry and handles the task-list menus and
' toolbar buttons of the main form. branje_nastavitev reads each value through preberi, which
' falls back to the given default, and applies it to the list columns, clock, calendar and notes
' box. Lists are saved and opened as tab-separated text with five fields per row, written by
' shrani_poljuben_seznam and read back by odpri_poljuben_seznam. Printing shows a dialog bound to
' PrintDocument1, whose PrintPage handler lays out the list rows one after another. For save, open
' and print, the menu item and the toolbar button call one shared routine.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picture box shown behind the notes text; branje_nastavitev sets its image from the saved
    ''' note background.
    ''' </summary>
    Friend WithEvents NotesPicture As System.Windows.Forms.PictureBox

#Region "deklaracija spremenljivk, polj, objektov"

    ''' <summary>
    ''' Every value comes from preberi, so a setting that was never saved takes the default written
    ''' beside it, and the string result is converted by assignment to each property's type.
    ''' </summary>
    Sub branje_nastavitev()

        'seznam
        If preberi("save columns width", True) = True Then
            clhSubject.Width = preberi("clhsubjectwidth", 191)
            clhPriority.Width = preberi("clhprioritywidth", 54)
            clhDueDate.Width = preberi("clhduedatewidth", 75)
            clhAlarm.Width = preberi("clhalarmwidth", 44)
            clhAlarmTime.Width = preberi("clhalarmtimewidth", 70)
        End If

        'analogna ura
        AnalogClock1.InnerColor = System.Drawing.ColorTranslator.FromWin32(preberi("inner color", 33023))
        AnalogClock1.OuterColor = System.Drawing.ColorTranslator.FromWin32(preberi("outer color", 192))
        AnalogClock1.HandColor = System.Drawing.ColorTranslator.FromWin32(preberi("hand color", 0))
        AnalogClock1.SecondHandColor = System.Drawing.ColorTranslator.FromWin32(preberi("second hand color", 255))
        AnalogClock1.NumberStyle = preberi("number style", 1)
        AnalogClock1.HandStyle = preberi("hands style", 1)

        'koledar
        Calendar.ShowToday = preberi("show today", True)
        Calendar.ShowTodayCircle = preberi("show today circle", True)
        Calendar.ShowWeekNumbers = preberi("show week numbers", False)
        ' 7 is Day.Default in the Windows Forms Day enumeration, so the calendar follows the
        ' system's first weekday unless another value was saved.
        Calendar.FirstDayOfWeek = preberi("first day of week", 7)

        'zabeležnica
        Dim zabeleznica_nastavitev As String
        zabeleznica_nastavitev = preberi("font", "Tahoma, 12 pt")
        ' The stored text is split by position: for "Tahoma, 12 pt" (13 characters), Remove(6, 7)
        ' leaves "Tahoma", and Remove(0, 8) leaves "12 pt", from which Remove(2, 3) leaves "12".
        ' This relies on a name, then ", ", then a two-digit size, then " pt".
        NotesTextBox.Font = New Font(zabeleznica_nastavitev.Remove(zabeleznica_nastavitev.Length - 7, 7), _
                                        zabeleznica_nastavitev.Remove(0, zabeleznica_nastavitev.Length - 5).Remove(2, 3))
        NotesTextBox.Text = preberi("note", "")
        ' A value matching none of the four names leaves the picture and the text box color as
        ' they were.
        Select Case preberi("note background", "Classic")
            Case "Classic"
                NotesPicture.Image = My.Resources.notes_classic
                NotesTextBox.BackColor = System.Drawing.ColorTranslator.FromWin32(8454143)
            Case "Orange"
                NotesPicture.Image = My.Resources.notes_orange
                NotesTextBox.BackColor = System.Drawing.ColorTranslator.FromWin32(33023)
            Case "Red"
                NotesPicture.Image = My.Resources.notes_red
                NotesTextBox.BackColor = System.Drawing.ColorTranslator.FromWin32(192)
            Case "White"
                NotesPicture.Image = My.Resources.notes_white
                NotesTextBox.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
        End Select
    End Sub
    ''' <summary>
    ''' default_value is a String, so defaults like True or 7 arrive as text and are converted back
    ''' on assignment. Registry.GetValue returns the default when the value is missing but Nothing
    ''' when the key itself is missing, as before the first save; the default is returned then too.
    ''' </summary>
    Function preberi(ByVal value_name As String, ByVal default_value As String) As Object
        Dim Registry_Read As Object
        Registry_Read = My.Computer.Registry.GetValue _
          ("HKEY_CURRENT_USER\Software\EvraVan\Organizer 2.0\", _
           value_name, default_value)
        If Registry_Read Is Nothing Then Registry_Read = default_value
        Return Registry_Read
    End Function
#End Region

#Region "add, edit, remove list items"
    Private Sub AddToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' The caption and combo text are set, and izberi_item and posodobi are called, before
        ' Show, so the form opens already set up.
        AddTask.Text = Me.word(105)
        AddTask.ComboBox1.Text = Me.word(110)
        AddTask.izberi_item(1)
        AddTask.posodobi()
        AddTask.Show()
    End Sub

    Private Sub EditToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        edit_task_action()
    End Sub

    Private Sub MoveUpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveUpToolStripMenuItem.Click
        MoveItem(-1)
    End Sub

    Private Sub MoveDownToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveDownToolStripMenuItem.Click
        MoveItem(1)
    End Sub


    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        delete_task_action()
    End Sub
#End Region

#Region "menu-file"
    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Nothing is asked or deleted when the list is already empty.
        If TasksList.Items.Count <> 0 Then
            Dim new_list As Object
            ' The caption after word(19) & " - " is used as the list name here and as the file
            ' name below.
            new_list = MsgBox(Me.word(174) & " " & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ". " & Me.word(168), vbQuestion & vbYesNo)
            ' Only on Yes are the file and the list cleared. For example, with a 5-character
            ' word(19) and the caption of that word plus " - work", Remove(0, 8) gives "work", so
            ' tasks\work.txt beside the program is deleted.
            If new_list = MsgBoxResult.Yes Then
                File.Delete(My.Application.Info.DirectoryPath & "\tasks\" & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
                TasksList.Items.Clear()
            End If
        End If
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Show opens Options without waiting for it to close.
        Options.Show()
    End Sub

#Region "save list, open list, print list"
    Private Sub SaveToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton1.Click
        shrani_poljuben_seznam()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        shrani_poljuben_seznam()
    End Sub

    Private Sub shrani_poljuben_seznam()
        ' An empty list opens no dialog and writes nothing.
        If TasksList.Items.Count <> 0 Then
            'shrani drug seznam
            Dim save As New SaveFileDialog
            save.Filter = Me.word(37) & " (*.txt) | *.txt"
            save.ShowDialog()
            ' ShowDialog's result is not read; a cancelled dialog leaves FileName empty, which
            ' skips writing.
            If save.FileName <> "" Then
                Dim writer As StreamWriter
                ' A StreamWriter created without an encoding writes UTF-8, which matches the UTF8
                ' reader used when opening.
                writer = New StreamWriter(save.FileName)
                writer.NewLine = vbCrLf
                '- write the contents of the list-view to the file
                For item As Integer = 0 To TasksList.Items.Count - 1
                    Dim thisitem As ListViewItem = TasksList.Items(item)
                    ' Each row is the item text and subitems 1 to 4 joined by tabs, the format
                    ' odpri_poljuben_seznam reads back, so every item needs four subitems here.
                    writer.WriteLine( _
                        thisitem.Text & vbTab & _
                        thisitem.SubItems(1).Text & vbTab & _
                        thisitem.SubItems(2).Text & vbTab & _
                        thisitem.SubItems(3).Text & vbTab & _
                        thisitem.SubItems(4).Text)
                Next
                writer.Close()
            End If
        End If
    End Sub

    Private Sub OpenToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton1.Click
        odpri_poljuben_seznam()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        odpri_poljuben_seznam()
    End Sub

    Private Sub odpri_poljuben_seznam()
        With New OpenFileDialog
            .Filter = Me.word(37) & " (*.txt) | *.txt"
            .Multiselect = False
            .ShowDialog()
            ' As with saving, a cancelled dialog is recognised by an empty FileName.
            If .FileName <> "" Then
                If My.Computer.FileSystem.FileExists(.FileName) Then
                    Try
                        ' The list is cleared before the file is read, so a read error leaves it
                        ' empty or holding only the rows added so far.
                        TasksList.Items.Clear()
                        Dim reader As StreamReader
                        Dim bufferedData As String
                        reader = New StreamReader(.FileName, Encoding.UTF8)
                        bufferedData = reader.ReadToEnd()
                        reader.Close()
                        ' Splitting on CR alone leaves the LF of each CRLF at the start of the
                        ' next row, and the Trim below removes it. The outer Trim drops the final
                        ' line break, so no trailing row appears. A blank line between rows still
                        ' becomes a row that trims to empty, and it is added as an empty item.
                        Dim Rows() As String = bufferedData.Trim.Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                        For r As Integer = 0 To Rows.Length - 1
                            ' Trim also strips trailing tabs, so a row whose last fields are empty
                            ' yields fewer parts; four more tabs put them back empty.
                            Dim s() As String = (Rows(r).Trim & New String(ControlChars.Tab, 4)).Split(vbTab)
                            With TasksList.Items.Add(s(0))
                                ' Only the first five parts are used, so any further tab-separated
                                ' fields are ignored.
                                .SubItems.AddRange(New String() {s(1), s(2), s(3), s(4)})
                            End With
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End If
        End With
    End Sub

    Private Sub PrintToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripButton1.Click
        natisni_seznam()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        natisni_seznam()
    End Sub

    Private Sub natisni_seznam()
        Try
            ' An empty list prints nothing.
            If TasksList.Items.Count <> 0 Then
                Dim Printing As New PrintDialog
                Printing.Document = PrintDocument1
                If Printing.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Print raises PrintPage for the page content; an error from the dialog or
                    ' from printing is shown in a message box.
                    PrintDocument1.Print()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' Only the name and size are copied, so the printed text uses the regular style
            ' whatever style the list uses.
            Dim measureFont As New Font(TasksList.Font.Name, TasksList.Font.Size)
            ' Both names refer to one Font object, so measuring and drawing use identical metrics.
            Dim printFont As Font = measureFont
            With PrintDocument1.DefaultPageSettings
                Dim pageHeight, pageWidth, leftMargin, topMargin As Integer
                ' Sizes are in hundredths of an inch: Letter paper, 850 by 1100, with margins of
                ' 100 gives a pageWidth of 650 and a pageHeight of 900.
                pageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                pageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                leftMargin = .Margins.Left
                topMargin = .Margins.Top
                ' In landscape the two are swapped, so that example becomes 900 wide and 650 high;
                ' the margins stay as read.
                If PrintDocument1.DefaultPageSettings.Landscape = True Then
                    Dim widthHold As Integer = pageHeight
                    pageHeight = pageWidth
                    pageWidth = widthHold
                End If
                ' Integer assignment rounds the quotient, but MeasureString overwrites totalLines
                ' before it is read.
                Dim totalLines As Integer = pageHeight / measureFont.Height
                ' HasMorePages is never set, so each job prints one page, every row from its first
                ' character.
                Dim nextItem As Integer
                ' The rectangle starts at the top-left margin with the full printable size; only
                ' its Y moves, and its height stays pageHeight.
                Dim printRect As New RectangleF(leftMargin, topMargin, pageWidth, pageHeight)

                ' LineLimit lays out only whole lines, so a line that would be cut at the
                ' rectangle's bottom is left out.
                Dim printFormat As New StringFormat(StringFormatFlags.LineLimit)
                ' linesPrinted counts list rows, not printed lines, and indexes the row being
                ' drawn. Each row string is the item text and two tabs, followed by subitems 1 to
                ' 4 separated by single tabs.
                Dim linesPrinted As Integer = 0
                Dim linesToPrint As Integer

                ' The ByRef arguments of MeasureString receive characters fitted into linesToPrint
                ' and lines filled into totalLines. Each row starts at character nextItem + 1
                ' because Mid is 1-based. Each row is drawn below the lines the row before it filled.
                While linesPrinted < TasksList.Items.Count
                    ' Determine how many lines can be printed.
                    e.Graphics.MeasureString(Mid((TasksList.Items(linesPrinted).Text & vbTab & vbTab & TasksList.Items(linesPrinted).SubItems(1).Text & vbTab & TasksList.Items(linesPrinted).SubItems(2).Text & vbTab & TasksList.Items(linesPrinted).SubItems(3).Text & vbTab & TasksList.Items(linesPrinted).SubItems(4).Text), nextItem + 1), measureFont, New SizeF(pageWidth, pageHeight), printFormat, linesToPrint, totalLines)
                    ' Print the lines.
                    e.Graphics.DrawString(Mid((TasksList.Items(linesPrinted).Text & vbTab & vbTab & TasksList.Items(linesPrinted).SubItems(1).Text & vbTab & TasksList.Items(linesPrinted).SubItems(2).Text & vbTab & TasksList.Items(linesPrinted).SubItems(3).Text & vbTab & TasksList.Items(linesPrinted).SubItems(4).Text), nextItem + 1), printFont, Brushes.Black, printRect, printFormat)
                    ' With a line height of 14, a row that wrapped onto two lines moves the next
                    ' row down 28.
                    printRect.Y += totalLines * measureFont.GetHeight(e.Graphics)
                    ' Update the loop variable.
                    linesPrinted += 1
                End While
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Help.Show()
    End Sub

#End Region

#Region "menu-help"

    Private Sub HelpToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripButton1.Click
        ' This button does the same as the Contents menu item: both show the Help form.
        Help.Show()
    End Sub

    Private Sub TipOfTheDayToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TipOfTheDayToolStripMenuItem.Click
        TipOfTheDay.Show()
    End Sub
#End Region

End Class
