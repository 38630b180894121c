' Runs the main organizer window's startup, shutdown and one-shot alarm. On load it reads settings
' through preberi and restores the notes, window position, window size and subject column width.
' It also loads today's task file into TasksList, sets the alarm to the next day at 6:00:00, and
' lays out the group boxes around the calendar. On closing it writes those values back through
' Options.zapisi and rewrites the Windows Run registry entry. TurnOnButton arms the alarm; for
' today's date it first runs preveri_uro and reads the verdict from a field. RefreshTimer then
' polls until the picker text matches the clock, and the button and status label texts, taken from
' word(), double as the on/off state.
Imports System.Globalization.CultureInfo
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Security.Permissions.FileIOPermission


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form width when a user resize starts; ResizeEnd turns it into the width change,
    ''' e.g. 800 then 900 gives 100.
    ''' </summary>
    Private changeX As Integer
    Dim state As String
    ''' <summary>
    ''' Reset to zero by turn_off together with the SnoozeMinutes label.
    ''' </summary>
    Dim stevilominut As Integer
    ''' <summary>
    ''' Alarm time parts cut from TimePicker.Text by preveri_uro and assigned from substrings
    ''' through implicit string-to-Integer conversion.
    ''' </summary>
    Dim hours, minutes, seconds As Integer
    ''' <summary>
    ''' Verdict of preveri_uro, read by TurnOnButton_Click right after the call; True means the
    ''' picked time today is still ahead of the clock.
    ''' </summary>
    Dim dovoljenje_za_nadaljevanje As Boolean
    Dim ura As String
    ''' <summary>
    ''' True from turn_on until turn_off runs or the alarm fires.
    ''' </summary>
    Dim turned_on As Boolean

    Friend WithEvents NotesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CalendarGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AlarmGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TurnOnButton As System.Windows.Forms.Button
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlarmStatusLabel As System.Windows.Forms.Label
    Friend WithEvents TasksGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TasksList As System.Windows.Forms.ListView
    Friend WithEvents clhSubject As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhPriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhDueDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhAlarm As System.Windows.Forms.ColumnHeader
    Friend WithEvents clhAlarmTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClockGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents AnalogClock1 As AnalogClock
    Friend WithEvents WindowStateTimer As System.Windows.Forms.Timer
    Friend WithEvents SnoozeTimer As System.Windows.Forms.Timer
    Friend WithEvents SnoozeMinutes As System.Windows.Forms.Label

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' word(33) is the status text turn_on sets, so confirmation is asked only while the alarm
        ' is armed; answering No keeps the window open. The saving steps below run in both cases.
        If AlarmStatusLabel.Text = word(33) Then
            Dim msg = MsgBox(word(167) & vbCr & word(168), MsgBoxStyle.Question + _
            MsgBoxStyle.YesNo)
            If msg = MsgBoxResult.No Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If
        End If

        If preberi("remember last position of main window", False) = True Then
            ' Position and size are stored only from the normal state, so a minimized or maximized
            ' window leaves the values from an earlier normal close.
            If Me.WindowState = FormWindowState.Normal Then
                Options.zapisi("locationx", Me.Location.X)
                Options.zapisi("locationy", Me.Location.Y)
            End If

        End If
        If preberi("remember size of main window", True) = True Then
            If Me.WindowState = FormWindowState.Normal Then
                Options.zapisi("width", Me.Width)
                Options.zapisi("height", Me.Height)
            End If

        End If

        'Registry
        If preberi("start organizer when windows start", True) = True Then
            ' The Run entry is rewritten on every close: the executable path when startup is
            ' enabled, otherwise an empty string under the same name.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\", "Organizer 2.0", My.Application.Info.DirectoryPath & "\Organizer.exe")
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\", "Organizer 2.0", "")
        End If

        'column width
        If preberi("save columns width", True) = True Then
            ' Column widths, too, are saved only while the window is in the normal state.
            If Me.WindowState = FormWindowState.Normal Then
                Options.zapisi("clhsubjectwidth", clhSubject.Width)
                Options.zapisi("clhprioritywidth", clhPriority.Width)
                Options.zapisi("clhduedatewidth", clhDueDate.Width)
                Options.zapisi("clhalarmwidth", clhAlarm.Width)
                Options.zapisi("clhalarmtimewidth", clhAlarmTime.Width)
            End If

        End If

        'note
        If preberi("save notes on exit", True) = True Then
            Options.zapisi("note", NotesTextBox.Text)
        End If

        ' Runs last, after every zapisi call above.
        Options.Close()

    End Sub

    ''' <summary>
    ''' code that executes when main window is loaded.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read straight from the registry with True as the fallback, so the splash screen and wait
        ' cursor appear when the value is absent.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\EvraVan\Organizer 2.0\", "show splash screen at startup", True) = True Then
            SplashScreen.Show()
            Me.UseWaitCursor = True
        End If
        If My.Settings.ShowTipsAtStartup = True Then
            TipOfTheDay.Show()
        End If

        form_load_code()
    End Sub

    ''' <summary>
    ''' code that executes when main window is loaded.
    ''' </summary>
    Sub form_load_code()
        ' These two run first, before any word() lookup further down.
        branje_besed_v_polje()
        napisi_vse_besede()

        'Registry
        If preberi("start organizer when windows start", "default") = "default" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\", "Organizer 2.0", My.Application.Info.DirectoryPath & "\Organizer.exe")
        End If

        Me.Text = My.Application.Info.ProductName
        branje_nastavitev()

        'note
        If Not preberi("save notes on exit", True) = True Then
            ' With saving turned off, the notes box starts empty even if an older note is stored.
            NotesTextBox.Text = ""
        Else
            NotesTextBox.Text = preberi("note", "")
        End If

        If preberi("remember last position of main window", False) = True Then
            ' StartPosition must be Manual for the Location set next to take effect; the stored
            ' coordinates, 100 each by default, reach Point through implicit conversion.
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(preberi("locationx", "100"), preberi("locationy", "100"))
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
        End If

        If preberi("remember size of main window", True) = True Then
            If Me.WindowState = FormWindowState.Normal Then
                Me.Size = New Point(preberi("width", Me.Width), preberi("height", Me.Height))
                ' Of the five column widths saved on closing, only the subject column's is read
                ' back here, with 191 as its default.
                clhSubject.Width = preberi("clhsubjectwidth", 191)
            End If
        End If

        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Text = Me.Text

        ' Earlier days cannot be picked, so TurnOnButton_Click only has to check the time when the
        ' date is today.
        DatePicker.MinDate = Today.Date
        AnalogClock1.Enabled = True
        state = Me.WindowState

        refresh_enabled_settings()

        odpri_seznam_opravil_za_danes()

        ' Sets the alarm date to tomorrow by having the current culture parse text, falling back
        ' step by step: dot forms first, then slash forms, and if all six throw the value is left
        ' unchanged. Example: on day 31 of month 5, "32.5." plus the year fails, and "1.6." plus
        ' the year is tried next.
        Try
            DatePicker.Value = (Today.Day + 1) & ("." & Today.Month & ("." & Today.Year))
        Catch ex As Exception
            Try
                DatePicker.Value = (1) & ("." & Today.Month + 1 & ("." & Today.Year))
            Catch ex2 As Exception
                Try
                    DatePicker.Value = (Today.Day + 1) & ("/" & Today.Month & ("/" & Today.Year))
                Catch ex3 As Exception
                    Try
                        DatePicker.Value = (1) & ("/" & Today.Month + 1 & ("/" & Today.Year))
                    Catch ex4 As Exception
                        Try
                            DatePicker.Value = (1) & ("/" & 1 & ("/" & Today.Year + 1))
                        Catch ex5 As Exception
                            Try
                                DatePicker.Value = (1) & ("." & 1 & ("." & Today.Year + 1))
                            Catch ex6 As Exception

                            End Try
                        End Try
                    End Try
                End Try
            End Try
        End Try

        ' preveri_uro cuts the picker text by position, assuming seven or eight characters shaped
        ' like this value.
        TimePicker.Text = "6:00:00"

        If preberi("notify icon warning", True) = True Then
            ' Ten-second balloon tip, shown when the setting reads True, its default here.
            NotifyIcon1.ShowBalloonTip(10000, word(181), word(182) & vbCrLf & word(183) & vbCrLf & word(184), ToolTipIcon.Info)
        End If

        ' Sizes the calendar box to fit the calendar, using its left offset as a margin on both
        ' sides. For example, a calendar at X 6 and Y 19, 227 by 162, gives a box of 239 by 188.
        CalendarGroupBox.Size = New System.Drawing.Point((Calendar.Location.X * 2 + Calendar.Width), (Calendar.Location.Y + Calendar.Location.X + 1 + Calendar.Height))
        ' The rest chains off that box: the clock sits 4 pixels below it at the same width, and
        ' the tasks box sits 7 pixels to its right, spanning both heights plus the gap. The alarm
        ' box goes 7 pixels right of tasks, with notes at the alarm's X; each line reads positions
        ' set above, so the order matters.
        ClockGroupBox.Location = New System.Drawing.Point(ClockGroupBox.Location.X, CalendarGroupBox.Location.Y + CalendarGroupBox.Height + 4)
        ClockGroupBox.Size = New System.Drawing.Point(CalendarGroupBox.Width, ClockGroupBox.Height)
        TasksGroupBox.Location = New System.Drawing.Point(CalendarGroupBox.Location.X + CalendarGroupBox.Width + 7, TasksGroupBox.Location.Y)
        TasksGroupBox.Size = New System.Drawing.Point(TasksGroupBox.Width, CalendarGroupBox.Height + 4 + ClockGroupBox.Height)
        AlarmGroupBox.Location = New System.Drawing.Point((TasksGroupBox.Location.X + TasksGroupBox.Width) + 7, AlarmGroupBox.Location.Y)
        NotesGroupBox.Location = New System.Drawing.Point(AlarmGroupBox.Location.X, NotesGroupBox.Location.Y)

    End Sub

    ''' <summary>
    ''' open list of tasks for today
    ''' </summary>
    Sub odpri_seznam_opravil_za_danes()
        ' The file name is today's date turned into text by the current culture, in a tasks folder
        ' beside the executable.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt") Then
            TasksList.Items.Clear()
            Dim stevilka As Integer
            Dim reader As New StreamReader(My.Application.Info.DirectoryPath & "\tasks\" & Today & ".txt", System.Text.Encoding.UTF8)
            Dim vsebina As String = reader.ReadToEnd
            reader.Close()
            vsebina = vsebina.Trim

            Dim vrstice() As String
            ' Lines are split on CR only. The Trim on each line removes the LF that follows it. An
            ' empty file gives no line.
            vrstice = vsebina.Split(New Char() {ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)

            For stevilka = 0 To vrstice.Length - 1
                Dim podatki() As String
                Dim vrstica As String
                vrstica = vrstice(stevilka).Trim
                ' Four more tabs leave fields missing from the end of a line, as those the Trim
                ' drops, empty.
                podatki = (vrstica & New String(ControlChars.Tab, 4)).Split(ControlChars.Tab)
                ' A line "Buy milk", tab, "High" becomes six parts: "Buy milk", "High" and four
                ' empty strings. The first is the row text and the next four are the subitems;
                ' parts past the fifth are ignored.
                Dim item As ListViewItem = TasksList.Items.Add(podatki(0))
                ' add the remaining subitem columns
                item.SubItems.AddRange(New String() {podatki(1), podatki(2), podatki(3), podatki(4)})
            Next
            ' The title is set the same way in both branches.
            TasksGroupBox.Text = word(19) & " - " & Today
        Else
            TasksGroupBox.Text = word(19) & " - " & Today
            TasksList.Items.Clear()
        End If
    End Sub

    Private Sub AnalogClock1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnalogClock1.DoubleClick
        AnalogClockFullScreen.Show()
    End Sub

#Region "alarm"

    Private Sub preveri_uro()
        ' Example: "6:30:15" is padded to "06:30:15"; Remove(2, 6) leaves "06", the pair of
        ' Removes leaves "30" and Remove(0, 6) leaves "15". An eight-character text such as
        ' "12:30:15" is cut the same way without padding.
        If TimePicker.Text.Length = 7 Then 'if hours is 6:30:15
            ura = "0" & TimePicker.Text
            hours = ura.Remove(2, 6)
            minutes = ura.Remove(0, 3).Remove(2, 3)
            seconds = ura.Remove(0, 6)
        Else 'if hours is 12:30:15
            hours = TimePicker.Text.Remove(2, TimePicker.Text.Length - 2)
            minutes = TimePicker.Text.Remove(0, 3).Remove(2, 3)
            seconds = TimePicker.Text.Remove(0, 6)
        End If

        dovoljenje_za_nadaljevanje = True

        ' Compares hours, then minutes, then seconds against the clock. A time earlier than now,
        ' or equal to the current second, shows word(169) and leaves the flag False, so the alarm
        ' stays off.
        If hours < TimeOfDay.Hour Then
            MsgBox(word(169))
            dovoljenje_za_nadaljevanje = False
            Exit Sub
        Else
            If hours = TimeOfDay.Hour Then
                If minutes < TimeOfDay.Minute Then
                    MsgBox(word(169))
                    dovoljenje_za_nadaljevanje = False
                    Exit Sub
                Else
                    If minutes = TimeOfDay.Minute Then
                        If seconds <= TimeOfDay.Second Then
                            MsgBox(word(169))
                            dovoljenje_za_nadaljevanje = False
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arms the alarm: RefreshTimer starts polling and the pickers are locked so the target cannot
    ''' change while armed.
    ''' </summary>
    Private Sub turn_on()
        RefreshTimer.Enabled = True
        TurnOnButton.Text = word(35)
        ' This is the text FormClosing checks before letting the window close.
        AlarmStatusLabel.Text = word(33)
        DatePicker.Enabled = False
        TimePicker.Enabled = False
        turned_on = True
    End Sub

    Private Sub turn_off()
        ' Stops the snooze timer and zeroes its count and label along with disarming.
        SnoozeTimer.Enabled = False
        stevilominut = 0
        SnoozeMinutes.Text = 0
        RefreshTimer.Enabled = False
        TurnOnButton.Text = word(34)
        AlarmStatusLabel.Text = word(32)
        DatePicker.Enabled = True
        TimePicker.Enabled = True
        turned_on = False
    End Sub

    Private Sub TurnOnButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TurnOnButton.Click
        ' The button text is the state: word(34) means disarmed, set by turn_off and by the tick
        ' handler when the alarm fires.
        If TurnOnButton.Text = word(34) Then
            ' Only today's date needs the time check, since MinDate rules out earlier days and any
            ' later day is ahead of now.
            If DatePicker.Value.Date = Today.Date Then
                preveri_uro()
                If dovoljenje_za_nadaljevanje = True Then
                    turn_on()
                End If
            Else
                turn_on()
            End If
        Else
            turn_off()
        End If
    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ' The match is textual. The alarm fires only on a tick whose text equals the picked date
        ' and second exactly; the time picker shows the long time format, as the clock time below.
        If DatePicker.Text = Today.Day & "." & Today.Month & "." & Today.Year Then
            If TimePicker.Text = TimeOfDay.ToLongTimeString() Then
                ' Resets the controls much like turn_off. The snooze timer and stevilominut are not
                ' touched here.
                AlarmFullScreen.Show()
                turned_on = False
                TurnOnButton.Text = word(34)
                RefreshTimer.Enabled = False
                AlarmStatusLabel.Text = word(32)
                DatePicker.Enabled = True
                TimePicker.Enabled = True
            End If
        End If
    End Sub
#End Region

    Private Sub Main_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        changeX = Size.Width
        ' WindowStateTimer stays off from here until ResizeEnd turns it back on.
        WindowStateTimer.Enabled = False
    End Sub

    Private Sub Main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' New width minus old width: the subject column takes up the whole change, e.g. 800 to 900
        ' widens it by 100, and a plain move gives 0.
        changeX = (changeX - Size.Width) * -1
        clhSubject.Width = clhSubject.Width + changeX
        WindowStateTimer.Enabled = True
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.Show()
    End Sub

    Function get_day()
        ' Monday to Sunday map to word(79) through word(85); Today.DayOfWeek is always one of
        ' these seven, so the Else branch is not reached.
        Select Case Today.DayOfWeek
            Case DayOfWeek.Monday
                Return word(79)
            Case DayOfWeek.Tuesday
                Return word(80)
            Case DayOfWeek.Wednesday
                Return word(81)
            Case DayOfWeek.Thursday
                Return word(82)
            Case DayOfWeek.Friday
                Return word(83)
            Case DayOfWeek.Saturday
                Return word(84)
            Case DayOfWeek.Sunday
                Return word(85)
            Case Else
                Return "Error"
        End Select
    End Function

End Class
