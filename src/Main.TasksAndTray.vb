' Manages the main form's day-by-day task list, its alarms and its hiding to the tray. Each day's
' tasks live in a text file in the "tasks" folder beside the executable, named after the date's
' string form, with one CRLF-ended line per task made of five tab-separated fields.
' Calendar_DateChanged, CalendarStatusLabel_Click and AlarmTimer_Tick read these files, while
' delete_task_action and MoveItem rewrite them. The saving methods find the file by the date in
' TasksGroupBox's title, so a load must set that title before anything is saved. WindowStateTimer,
' AlarmTimer and SnoozeTimer run on their own ticks and share the status labels and
' SeznamZaOpozorila.
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loop counter shared by edit_task_action, refresh_enabled_settings and delete_task_action,
    ''' which each reset it to 0 before use.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Remembers whether the window was maximized before it was minimized, so the tray actions can
    ''' restore that state.
    ''' </summary>
    Dim maximized As Boolean
    ''' <summary>
    ''' Table of display strings that the handlers index by number. Menu text and the status label
    ''' are compared against its entries, so they act as state markers.
    ''' </summary>
    Friend word(600) As Object

    Friend WithEvents CalendarStatusLabel As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' The caption mode read under "caption type" picks one of four captions by matching word(60)
    ''' to word(63). Any other value leaves the caption unchanged.
    ''' </summary>
    Private Sub WindowStateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowStateTimer.Tick
        Dim nastavitev = preberi("caption type", "Caption...")
        If nastavitev = word(60) Then
            AnalogClock1.Caption = preberi("caption", "Organizer")
        ElseIf nastavitev = word(61) Then
            AnalogClock1.Caption = TimeOfDay
        ElseIf nastavitev = word(62) Then
            AnalogClock1.Caption = Today
        ElseIf nastavitev = word(63) Then
            AnalogClock1.Caption = get_day()
        End If

        ' Today's file is found the same way AlarmTimer_Tick finds it. SeznamZaOpozorila holds the
        ' tasks that timer last loaded.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt") Then
            ' If the file exists but no tasks are loaded, the label keeps its previous text.
            If Not SeznamZaOpozorila.Items.Count = 0 Then
                Select Case SeznamZaOpozorila.Items.Count
                    Case 1
                        CalendarStatusLabel.Text = SeznamZaOpozorila.Items.Count & " " & word(26)
                    Case 2
                        CalendarStatusLabel.Text = SeznamZaOpozorila.Items.Count & " " & word(27)
                    Case 3
                        CalendarStatusLabel.Text = SeznamZaOpozorila.Items.Count & " " & word(28)
                    Case Is > 3
                        CalendarStatusLabel.Text = (SeznamZaOpozorila.Items.Count) & " " & word(28)
                End Select
            End If
        Else
            ' The label text word(25) is what CalendarStatusLabel_Click checks to ignore clicks.
            CalendarStatusLabel.Text = word(25)
        End If

        If Not WindowState = FormWindowState.Minimized Then
            If WindowState = FormWindowState.Maximized Then maximized = True
            If WindowState = FormWindowState.Normal Then maximized = False

            ' This turns the stored width into the change since the last tick. If the last width
            ' was 800 and the form is now 1000, the result is (800 - 1000) * -1 = 200.
            changeX = (changeX - Me.Size.Width) * -1

            ' The subject column takes up the width change only on a tick where the window state
            ' differs from the last one seen.
            If Not state = WindowState Then
                clhSubject.Width += changeX
            End If
            state = WindowState
            ' The current width is stored as the baseline for the next tick's difference.
            changeX = Me.Size.Width
        Else
            ' A minimized form is hidden. Setting the menu text to word(170) is what
            ' ShowToolStripMenuItem_Click reads to mean "hidden".
            Me.Hide()
            ShowToolStripMenuItem.Text = word(170)

        End If
    End Sub

    Private Sub TimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimePicker.ValueChanged
        AcceptButton = TurnOnButton
    End Sub

    Private Sub DatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatePicker.ValueChanged
        AcceptButton = TurnOnButton
    End Sub

    Private Sub SnoozeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnoozeTimer.Tick
        ' The text is converted implicitly. Text that is not a number makes the tick throw. If the
        ' box holds "5", the label shows 4 and the box becomes "4". From "1" the box becomes "0"
        ' and the alarm window opens.
        stevilominut = SnoozeMinutes.Text
        AlarmStatusLabel.Text = word(172) & ", " & stevilominut - 1 & " " & word(173)
        ' The label counts the minutes left down by one each tick, and the full-screen alarm opens
        ' when it reaches 0.
        SnoozeMinutes.Text = stevilominut - 1
        If (stevilominut - 1) = 0 Then
            AlarmFullScreen.Show()

        End If
    End Sub

    Private Sub tsbAddTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddTask.Click
        ' The form is prepared for a new task, preset through word(110) and izberi_item(1), and
        ' posodobi runs before it is shown.
        AddTask.Text = word(105)
        AddTask.ComboBox1.Text = word(110)
        AddTask.izberi_item(1)
        AddTask.posodobi()
        AddTask.Show()
    End Sub

    Private Sub tsbEditTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEditTask.Click
        edit_task_action()
    End Sub

    Private Sub TasksList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TasksList.DoubleClick
        edit_task_action()
    End Sub

    ''' <summary>
    ''' Copies the selected row's fields into AddTask. lblItem gets the row index. If several rows
    ''' are selected, each later one overwrites the earlier ones, so the last wins. Subitem 1 picks
    ''' izberi_item 0 to 2 through word(109) to word(111). Subitem 3 picks a radio button through
    ''' word(115).
    ''' </summary>
    Private Sub edit_task_action()
        AddTask.Text = word(106)
        i = 0
        While i < TasksList.Items.Count
            If TasksList.Items(i).Selected Then
                AddTask.lblItem.Text = i
                AddTask.TextBox1.Text = TasksList.Items(i).Text
                Select Case TasksList.Items(i).SubItems(1).Text
                    Case word(109)
                        AddTask.izberi_item(0)
                    Case word(110)
                        AddTask.izberi_item(1)
                    Case word(111)
                        AddTask.izberi_item(2)
                End Select
                AddTask.DateTimePicker1.Text = TasksList.Items(i).SubItems(2).Text
                If TasksList.Items(i).SubItems(3).Text = word(115) Then
                    AddTask.RadioButton1.Checked = True
                Else
                    AddTask.RadioButton2.Checked = True
                End If
                ' The value word(93) marks a task without an alarm time, and AlarmTimer_Tick skips
                ' it the same way, so the picker keeps its current value.
                If Not TasksList.Items(i).SubItems(4).Text = word(93) Then
                    AddTask.DateTimePicker2.Text = TasksList.Items(i).SubItems(4).Text
                End If
            End If
            i += 1
        End While
        AddTask.posodobi()
        AddTask.Show()
    End Sub

    Private Sub TasksList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TasksList.SelectedIndexChanged
        refresh_enabled_settings()
    End Sub

    ''' <summary>
    ''' Enables every edit and move command when any row is selected, then turns off Move Up for the
    ''' first row and Move Down for the last.
    ''' </summary>
    Private Sub refresh_enabled_settings()
        If TasksList.SelectedItems.Count = 0 Then
            EditToolStripMenuItem1.Enabled = False
            RemoveToolStripMenuItem.Enabled = False
            MoveUpToolStripMenuItem.Enabled = False
            MoveDownToolStripMenuItem.Enabled = False
            tsbEditTask.Enabled = False
            tsbDeleteTask.Enabled = False
            tsbMoveDown.Enabled = False
            tsbMoveUp.Enabled = False
        Else
            EditToolStripMenuItem1.Enabled = True
            RemoveToolStripMenuItem.Enabled = True
            MoveUpToolStripMenuItem.Enabled = True
            MoveDownToolStripMenuItem.Enabled = True
            tsbEditTask.Enabled = True
            tsbDeleteTask.Enabled = True
            tsbMoveDown.Enabled = True
            tsbMoveUp.Enabled = True
        End If
        i = 0
        While i < TasksList.Items.Count
            If TasksList.Items(i).Selected Then
                If i = 0 Then
                    tsbMoveUp.Enabled = False
                    MoveUpToolStripMenuItem.Enabled = False
                End If
                If i = TasksList.Items.Count - 1 Then
                    tsbMoveDown.Enabled = False
                    MoveDownToolStripMenuItem.Enabled = False
                End If
            End If
            i += 1
        End While
    End Sub

    Private Sub tsbDeleteTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeleteTask.Click
        delete_task_action()
    End Sub

    Private Sub delete_task_action()
        i = 0
        While i < TasksList.Items.Count
            If TasksList.Items(i).Selected Then
                ' Removing a row shifts the later rows down, so i advances only when the row at i
                ' was kept.
                TasksList.Items(i).Remove()
            Else
                i += 1
            End If
        End While
        If TasksList.Items.Count = 0 Then
            ' The date comes back out of the title by dropping word(19) and the three characters "
            ' - ". This matches titles built as word(19) & " - " & date, as in
            ' CalendarStatusLabel_Click.
            File.Delete(My.Application.Info.DirectoryPath & "\tasks\" & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
        Else
            ' The remaining rows are written out in the same five-field, tab-separated, CRLF
            ' format that the loaders split apart.
            Dim Writer As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\tasks\" & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
            Writer.NewLine = vbCrLf
            For j As Integer = 0 To TasksList.Items.Count - 1
                Dim Item As ListViewItem = TasksList.Items(j)
                Writer.WriteLine(Item.Text & vbTab & Item.SubItems(1).Text & vbTab & Item.SubItems(2).Text & vbTab & Item.SubItems(3).Text & vbTab & Item.SubItems(4).Text)
            Next
            Writer.Close()
        End If
    End Sub

    Private Sub MoveItem(ByVal intDistance As Int16)
        ' A move happens only when exactly one row is selected.
        If TasksList.SelectedIndices.Count = 1 Then
            Dim intIndex As Int16 = TasksList.SelectedIndices(0)
            ' In Visual Basic, And binds tighter than Or, so this reads (moving up and staying at
            ' or above 0) or (moving down and staying at or below Count). For example, index 0
            ' with distance -1 gives -1, which fails.
            If intDistance < 0 And (intIndex + intDistance >= 0) Or intDistance > 0 And (intIndex + intDistance <= TasksList.Items.Count) Then
                Dim objItem As ListViewItem = TasksList.SelectedItems(0)
                ' BeginUpdate and EndUpdate hold off redrawing while the row is removed and
                ' reinserted.
                TasksList.BeginUpdate()
                TasksList.Items.Remove(objItem)
                TasksList.Items.Insert(intIndex + intDistance, objItem)
                ' Reselecting and focusing the moved row keeps it as the target of the next move.
                objItem.Selected = True
                objItem.Focused = True
                TasksList.Focus()
                TasksList.EndUpdate()
            End If
        End If
        ' The order is saved after every call, even when nothing was moved.
        Dim Writer As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\tasks\" & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
        Writer.NewLine = vbCrLf
        For i As Integer = 0 To TasksList.Items.Count - 1
            Dim Item As ListViewItem = TasksList.Items(i)
            Writer.WriteLine(Item.Text & vbTab & Item.SubItems(1).Text & vbTab & Item.SubItems(2).Text & vbTab & Item.SubItems(3).Text & vbTab & Item.SubItems(4).Text)
        Next
        Writer.Close()
    End Sub

    Private Sub tsbMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveUp.Click
        MoveItem(-1)
    End Sub

    Private Sub tsbMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveDown.Click
        MoveItem(1)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub Calendar_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Calendar.DateChanged
        ' The file name comes from the chosen date's string form, the same way Today's file is
        ' named.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & e.Start & ".txt") Then
            TasksList.Items.Clear()
            Dim lines As String()
            Dim Reader As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & e.Start & ".txt", System.Text.Encoding.UTF8)
            Dim text As String
            text = Reader.ReadToEnd
            Reader.Close()
            Dim input As String = text.Trim()
            ' Splitting on the carriage return leaves each following line a leading line feed,
            ' which the Trim below removes.
            lines = input.Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To lines.Length - 1
                input = lines(i).Trim()
                ' Four more tabs leave fields missing from the end of a line empty.
                Dim parts As String() = (input & New String(ControlChars.Tab, 4)).Split(vbTab)
                ' Each line becomes a row whose text is field 0, with fields 1 to 4 added as
                ' subitems in the column order that the writers use.
                With TasksList.Items.Add(parts(0))
                    .SubItems.AddRange(New String() {parts(1), parts(2), parts(3), parts(4)})
                End With
            Next
        Else
            TasksList.Items.Clear()
        End If
        ' The title here uses word(137) while the save methods strip word(19), so saves find the
        ' right file only when both have the same length.
        TasksGroupBox.Text = word(137) & " - " & Calendar.SelectionRange.Start
    End Sub

    Private Sub NewToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton1.Click
        ' Asks before clearing a non-empty day. On Yes, the day's file is deleted and the list
        ' emptied.
        If Not TasksList.Items.Count = 0 Then
            Dim answer As Object
            answer = MsgBox(word(174) & " " & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ". " & word(168), vbQuestion & vbYesNo)
            If answer = vbYes Then
                File.Delete(My.Application.Info.DirectoryPath & "\tasks\" & TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
                TasksList.Items.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads today's file into SeznamZaOpozorila on every tick. This refreshes the count that
    ''' WindowStateTimer shows.
    ''' </summary>
    Private Sub AlarmTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmTimer.Tick
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt") Then
            SeznamZaOpozorila.Items.Clear()
            Dim lines As String()
            Dim Reader As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt", System.Text.Encoding.UTF8)
            Dim text As String
            text = Reader.ReadToEnd
            Reader.Close()
            Dim input As String = text.Trim()
            lines = input.Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To lines.Length - 1
                input = lines(i).Trim()
                Dim parts As String() = (input & New String(ControlChars.Tab, 4)).Split(vbTab)
                With SeznamZaOpozorila.Items.Add(parts(0))
                    .SubItems.AddRange(New String() {parts(1), parts(2), parts(3), parts(4)})
                End With
                ' Only tasks with a real alarm time are checked. Both word(93) and an empty field
                ' count as none.
                If Not parts(4) = word(93) And Not parts(4) = "" Then
                    Try
                        ' The stored time is parsed and compared with the current time of day. The
                        ' alarm shows only on a tick where the two are equal.
                        If CDate(parts(4)) = TimeOfDay Then
                            AlarmNormalScreen.Label1.Text = parts(0)
                            ' The image comes from the same three markers, word(109) to word(111),
                            ' that edit_task_action uses.
                            Select Case parts(1)
                                Case word(109)
                                    AlarmNormalScreen.PictureBox1.Image = My.Resources.high
                                Case word(110)
                                    AlarmNormalScreen.PictureBox1.Image = My.Resources.normal
                                Case word(111)
                                    AlarmNormalScreen.PictureBox1.Image = My.Resources.low
                            End Select

                            AlarmNormalScreen.Show()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            Next
        End If
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Options.zapisi("notify icon warning", False)
    End Sub

    ''' <summary>
    ''' Shows the form again in the state recorded by WindowStateTimer before minimizing, and marks
    ''' the menu text as "shown".
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
        If maximized Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If
        ShowToolStripMenuItem.Text = word(171)
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        ' The menu text records whether the form is hidden. Minimizing here hands the hiding over
        ' to WindowStateTimer's next tick.
        If ShowToolStripMenuItem.Text = word(170) Then
            Me.Show()
            If maximized Then
                WindowState = FormWindowState.Maximized
            Else
                WindowState = FormWindowState.Normal
            End If
            ShowToolStripMenuItem.Text = word(171)
        Else
            WindowState = FormWindowState.Minimized
            ShowToolStripMenuItem.Text = word(170)
        End If
    End Sub

    Private Sub CalendarStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalendarStatusLabel.Click
        ' Clicks do nothing while the label says there is no file for today.
        If Not CalendarStatusLabel.Text = word(25) Then
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt") Then
                TasksList.Items.Clear()
                Dim lines As String()
                Dim Reader As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt", System.Text.Encoding.UTF8)
                Dim text As String
                text = Reader.ReadToEnd
                Reader.Close()
                Dim input As String = text.Trim()
                lines = input.Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = 0 To lines.Length - 1
                    input = lines(i).Trim()
                    Dim parts As String() = (input & New String(ControlChars.Tab, 4)).Split(vbTab)
                    With TasksList.Items.Add(parts(0))
                        .SubItems.AddRange(New String() {parts(1), parts(2), parts(3), parts(4)})
                    End With
                Next
            Else
                TasksList.Items.Clear()
            End If
            ' Setting the title with word(19) and today's date makes later deletes and moves save
            ' to today's file.
            TasksGroupBox.Text = word(19) & " - " & Today
        End If
    End Sub

End Class
