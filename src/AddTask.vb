' Dialog that adds a task to a day or edits one, keeping Main's task list and one tab-separated
' text file per day in the tasks folder in step. On load it fills its captions from the language
' file, then takes its date from Main's group box title. OK checks the inputs, checks that a time
' chosen for today is still ahead, and hands off to add_function or edit_function according to the
' form title. Both rebuild Main.TasksList, write the list back through pisanjevdatoteko, close the
' form, reload the list from file and point Main's title and calendar at the chosen day.
Imports System.IO

Public Class AddTask

    ''' <summary>
    ''' Shared loop counter, also reused by the deselect loops after a save.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Row index in Main.TasksList of the task being edited, parsed from lblItem.
    ''' </summary>
    Dim item As Integer = 0
    Dim datum As String
    ''' <summary>
    ''' hours, minutes and seconds hold the time that preveri_uro parses from DateTimePicker2.
    ''' </summary>
    Dim hours As Integer
    Dim minutes As Integer
    Dim seconds As Integer
    ''' <summary>
    ''' Set by preveri_uro; False means the chosen time today has already passed, and ButtonOK_Click
    ''' then saves nothing.
    ''' </summary>
    Dim dovoljenje_za_nadaljevanje As Boolean
    Dim ura As String
    Dim lngfile As String
    ''' <summary>
    ''' Localized texts, indexed by line number in the language file; indexes 0 to 600.
    ''' </summary>
    Dim word(600) As String
    ''' <summary>
    ''' Combo box index stored by izberi_item until tmrZamik2 applies it.
    ''' </summary>
    Dim index As Integer

#Region "Languages"

    ''' <summary>
    ''' Reloads every caption from the current language file. Load calls it first, so word is filled
    ''' before any other method reads it.
    ''' </summary>
    Public Sub posodobi()
        branje_besed_v_polje()
        napisi_vse_besede()
    End Sub

    Private Sub branje_besed_v_polje()
        For i = 0 To i = word.Length
            ' The path comes from the language setting, whose default is itself read from the
            ' setup language setting, falling back to English.
            Select Case Main.preberi("language", Main.preberi("setup language", "English"))
                Case "English"
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "English") & ".lng"
                Case "Slovenski"
                    lngfile = My.Application.Info.DirectoryPath & "\lang\" & Main.preberi("language", "Slovenski") & ".lng"
            End Select
            ' Read with the system's default ANSI code page, not UTF-8.
            Dim file As New System.IO.StreamReader(lngfile, System.Text.Encoding.Default)
            Dim vsebina As String = file.ReadToEnd
            file.Close()
            ' Splitting on Lf leaves each line's Cr at its end, and Trim removes it. A line
            ' without "=" gives an empty word.
            Dim vrstica() As String = vsebina.Trim().Split(ControlChars.Lf)
            Dim temp() As String
            Dim j As Integer
            For j = 0 To vrstica.Length - 1
                ' Only the first "=" splits the line, so a value may contain more; "a=b=c" stores
                ' "b=c".
                temp = vrstica(j).Trim().Split("=".ToCharArray(), 2)
                Dim besedilo As String = If(temp.Length > 1, temp(1), "")
                ' The line's position in the file is its index in word.
                word(j) = besedilo

            Next
        Next

    End Sub

    Private Sub napisi_vse_besede()
        ' Each index must match the line of that text in every language file.
        Label1.Text = word(107)
        Label2.Text = word(108)
        Label3.Text = word(112)
        Label4.Text = word(113)
        Label5.Text = word(116)
        RadioButton1.Text = word(115)
        RadioButton2.Text = word(114)
        ' Cleared first so that calling posodobi again does not duplicate the priorities.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(word(109))
        ComboBox1.Items.Add(word(110))
        ComboBox1.Items.Add(word(111))
        ButtonCancel.Text = word(118)
        ButtonOK.Text = word(117)
    End Sub

#End Region

    Private Sub preveri_uro()
        ' The text is read as H:mm:ss or HH:mm:ss. A one-digit hour such as "9:05:30" (7
        ' characters) is padded to "09:05:30", so the fixed positions give 09, 05 and 30;
        ' "14:05:30" is cut the same way directly. The string parts convert to Integer implicitly.
        If DateTimePicker2.Text.Length = 7 Then
            ura = "0" & DateTimePicker2.Text
            hours = ura.Remove(2, 6)
            minutes = ura.Remove(0, 3).Remove(2, 3)
            seconds = ura.Remove(0, 6)
        Else
            hours = DateTimePicker2.Text.Remove(2, DateTimePicker2.Text.Length - 2)
            minutes = DateTimePicker2.Text.Remove(0, 3).Remove(2, 3)
            seconds = DateTimePicker2.Text.Remove(0, 6)
        End If
        ' Compares hours, then minutes, then seconds with the current time of day. A time equal to
        ' now counts as passed; for example, 14:05:30 chosen at 14:05:30 is refused.
        dovoljenje_za_nadaljevanje = True
        If hours < TimeOfDay.Hour Then
            MsgBox("Time is up!")
            dovoljenje_za_nadaljevanje = False
        ElseIf hours = TimeOfDay.Hour Then
            If minutes < TimeOfDay.Minute Then
                MsgBox("Time is up!")
                dovoljenje_za_nadaljevanje = False
            ElseIf minutes = TimeOfDay.Minute Then
                If seconds <= TimeOfDay.Second Then
                    MsgBox("Time is up!")
                    dovoljenje_za_nadaljevanje = False
                End If
            End If
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' Shows or hides the time picker and its label by RadioButton2's Enabled property;
        ' RadioButton1_CheckedChanged does the opposite by its own Enabled property.
        If RadioButton2.Enabled Then
            DateTimePicker2.Visible = False
            Label5.Visible = False
        Else
            DateTimePicker2.Visible = True
            Label5.Visible = True
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Both the subject and the priority must be set; otherwise the warning text is shown and
        ' focus goes back to the subject box.
        If TextBox1.Text <> "" And ComboBox1.Text <> "" Then
            ' The form's title selects the mode: word(106) for editing, word(105) for adding. Any
            ' other title saves nothing.
            Select Case Me.Text
                Case word(106)
                    ' The passed-time check runs only when RadioButton1 is checked and the date
                    ' picker equals today's date.
                    If RadioButton1.Checked = True Then
                        If DateTimePicker1.Value = Today.Date Then
                            preveri_uro()
                            If dovoljenje_za_nadaljevanje = True Then
                                edit_function()
                            End If
                        Else
                            edit_function()
                        End If
                    Else
                        edit_function()
                    End If
                Case word(105)
                    If RadioButton1.Checked = True Then
                        If DateTimePicker1.Value = Today.Date Then
                            preveri_uro()
                            If dovoljenje_za_nadaljevanje = True Then
                                add_function()
                            End If
                        Else
                            add_function()
                        End If
                    Else
                        add_function()
                    End If
            End Select
        Else
            MsgBox(word(179), MsgBoxStyle.Exclamation)
            TextBox1.Focus()
        End If
    End Sub

    Private Sub edit_function()
        ' The double negative means equality. The row is updated in place when the picked date
        ' equals the due date in the first row of the list; otherwise the task is moved to the
        ' picked day's file.
        If Not DateTimePicker1.Value <> CDate(Main.TasksList.Items.Item(0).SubItems(2).Text) Then
            ' lblItem holds the row index as text, which converts implicitly to Integer.
            item = lblItem.Text
            With Main.TasksList.Items(item)
                .Text = TextBox1.Text
                .SubItems(1).Text = ComboBox1.Text
                .SubItems(2).Text = DateTimePicker1.Text
                If RadioButton1.Checked Then
                    .SubItems(3).Text = word(115)
                    .SubItems(4).Text = DateTimePicker2.Text
                Else
                    .SubItems(3).Text = word(114)
                    .SubItems(4).Text = word(93)
                End If
            End With
            pisanjevdatoteko()
        Else
            item = lblItem.Text
            Main.TasksList.Items.Item(item).Remove()
            ' The old day file is rebuilt from the remaining rows. Its name comes from the group
            ' box title with word(19) and the 3-character " - " removed; for example, a
            ' 5-character word(19) strips 8 characters and leaves the date.
            If Main.TasksList.Items.Count <> 0 Then
                Dim file As New StreamWriter(My.Application.Info.DirectoryPath & "\tasks\" & Main.TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
                file.NewLine = vbCrLf
                Dim i As Integer
                For i = 0 To Main.TasksList.Items.Count - 1
                    Dim senderItem As Object = Main.TasksList.Items.Item(i)

                    file.WriteLine(senderItem.Text & vbTab & senderItem.SubItems(1).Text & vbTab & senderItem.SubItems(2).Text & vbTab & senderItem.SubItems(3).Text & vbTab & senderItem.SubItems(4).Text)
                Next
                file.Close()
            Else
                ' The file is deleted rather than left empty, so an existing file means the day
                ' has tasks.
                File.Delete(My.Application.Info.DirectoryPath & "\tasks\" & Main.TasksGroupBox.Text.Remove(0, word(19).Length + 3) & ".txt")
            End If
            ' The list is then refilled from the picked day's file, if any, and the edited task is
            ' appended, so writing it back saves the whole target day.
            Main.TasksList.Items.Clear()
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & DateTimePicker1.Value & ".txt") Then
                Dim file As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & DateTimePicker1.Value & ".txt")
                Dim vsebina As String = file.ReadToEnd
                file.Close()
                Dim vrstica() As String = vsebina.Trim().Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                Dim temp() As String
                Dim i As Integer
                For i = 0 To vrstica.Length - 1
                    temp = (vrstica(i).Trim() & New String(ControlChars.Tab, 4)).Split(ControlChars.Tab)
                    Dim sprejem As ListViewItem = Main.TasksList.Items.Add(temp(0))
                    sprejem.SubItems.AddRange(New String() {temp(1), temp(2), temp(3), temp(4)})
                Next
            End If


            With Main.TasksList.Items.Add(TextBox1.Text)
                If RadioButton1.Checked Then
                    .SubItems.AddRange(New String() {ComboBox1.Text, DateTimePicker1.Text, word(115), DateTimePicker2.Text})
                Else
                    .SubItems.AddRange(New String() {ComboBox1.Text, DateTimePicker1.Text, word(114), word(93)})
                End If
            End With
            pisanjevdatoteko()
        End If

        ' After closing, rows are deselected and the list is reread from the file just written, so
        ' Main shows what is on disk. The title and calendar then switch to the picked date.
        Me.Close()
        i = 0
        Do While i < Main.TasksList.Items.Count
            Main.TasksList.Items.Item(i).Selected = False
            i += 1
        Loop

        odpridatotekovglavnemseznamu()
        Main.TasksGroupBox.Text = word(19) & " - " & DateTimePicker1.Value
        Main.Calendar.SetDate(DateTimePicker1.Value)

    End Sub

    Private Sub add_function()
        ' If Main is showing another day, the list switches to the picked day, empty unless its
        ' file exists, before the new task is appended; otherwise the task joins the rows already
        ' shown.
        If CDate(Main.TasksGroupBox.Text.Remove(0, word(19).Length + 3)) <> DateTimePicker1.Value Then
            Main.TasksList.Items.Clear()
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & DateTimePicker1.Value & ".txt") Then
                odpridatotekovglavnemseznamu()
            End If
        End If
        With Main.TasksList.Items.Add(TextBox1.Text)
            If RadioButton1.Checked Then
                .SubItems.AddRange(New String() {ComboBox1.Text, DateTimePicker1.Text, word(115), DateTimePicker2.Text})
            Else
                .SubItems.AddRange(New String() {ComboBox1.Text, DateTimePicker1.Text, word(114), word(93)})
            End If
        End With
        pisanjevdatoteko()

        Me.Close()
        i = 0
        Do While i < Main.TasksList.Items.Count
            Main.TasksList.Items.Item(i).Selected = False
            i += 1
        Loop
        ' The file exists here because pisanjevdatoteko has just written it.
        odpridatotekovglavnemseznamu()
        Main.TasksGroupBox.Text = word(19) & " - " & DateTimePicker1.Value
        Main.Calendar.SetDate(DateTimePicker1.Value)
    End Sub

    Private Sub tmrZamik_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrZamik.Tick
        ' One-shot: focuses the subject box after a delay, then stops itself.
        TextBox1.Focus()
        tmrZamik.Enabled = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Enabled Then
            DateTimePicker2.Visible = True
            Label5.Visible = True
        Else
            DateTimePicker2.Visible = False
            Label5.Visible = False
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Once text is typed, Enter presses OK.
        AcceptButton = ButtonOK
    End Sub

    Private Sub AddTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        posodobi()
        ' Past dates cannot be picked.
        DateTimePicker1.MinDate = Today
        ' New tasks, and edited tasks with RadioButton2 checked, start with 12:00:00 as the time.
        If Me.Text = word(105) Then
            DateTimePicker2.Text = "12:00:00"
        Else
            If RadioButton2.Checked Then
                DateTimePicker2.Text = "12:00:00"
            End If
        End If
        ' The picker starts on the day Main shows. If the title is not a date, or the date is
        ' before MinDate so the assignment throws, today is used instead.
        Try
            DateTimePicker1.Value = CDate(Main.TasksGroupBox.Text.Remove(0, word(19).Length + 3))
        Catch ex As Exception
            DateTimePicker1.Value = Today
        End Try
    End Sub

    Private Sub odpridatotekovglavnemseznamu()
        Main.TasksList.Items.Clear()
        Dim file As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & DateTimePicker1.Value & ".txt")
        Dim vsebina As String = file.ReadToEnd
        file.Close()
        ' Lines end in CrLf, so splitting on Cr and trimming drops the Lf; empty entries are
        ' skipped.
        Dim vrstica() As String = vsebina.Trim().Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
        Dim temp() As String
        Dim i As Integer
        For i = 0 To vrstica.Length - 1
            ' Four more tabs leave fields missing from the end of a line empty.
            temp = (vrstica(i).Trim() & New String(ControlChars.Tab, 4)).Split(ControlChars.Tab)
            Dim sprejem As ListViewItem = Main.TasksList.Items.Add(temp(0))
            sprejem.SubItems.AddRange(New String() {temp(1), temp(2), temp(3), temp(4)})
        Next
    End Sub

    Private Sub pisanjevdatoteko()
        ' The file is overwritten with every row currently in the list, one CrLf-terminated line
        ' each.
        Dim file As New StreamWriter(My.Application.Info.DirectoryPath & "\tasks\" & DateTimePicker1.Value & ".txt")
        file.NewLine = vbCrLf
        Dim i As Integer
        For i = 0 To Main.TasksList.Items.Count - 1
            Dim senderItem As Object = Main.TasksList.Items.Item(i)
            ' Row order is subject, priority, due date, alarm yes/no text, alarm time. The readers
            ' of day files, such as odpridatotekovglavnemseznamu, expect the same order.
            file.WriteLine(senderItem.Text & vbTab & senderItem.SubItems(1).Text & vbTab & senderItem.SubItems(2).Text & vbTab & senderItem.SubItems(3).Text & vbTab & senderItem.SubItems(4).Text)
        Next
        file.Close()
    End Sub

    ''' <summary>
    ''' Stores a ComboBox1 index to select later. The tick applies it after a delay, and ComboBox1's
    ''' items are only added by napisi_vse_besede during Load.
    ''' </summary>
    Sub izberi_item(ByVal int As Integer)
        index = int
        tmrZamik2.Enabled = True
    End Sub

    Private Sub tmrZamik2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrZamik2.Tick
        ComboBox1.SelectedIndex = index
        ' Disabled after one tick so the selection is applied once.
        tmrZamik2.Enabled = False
    End Sub
End Class
