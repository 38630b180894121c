' Part of the main window: it loads the interface strings for the chosen language from a .lng file
' in the application's lang folder into word, then copies them onto menus, toolbar buttons, group
' boxes, column headers and labels. posodobi runs these two steps in that order, so the texts are
' refreshed only after the array has been filled. The position of each line in the language file
' decides which control gets its text, so the file and this code must agree on line order. The
' File menu's Exit item closes the form.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Timers
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddTask As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEditTask As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDeleteTask As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlarmTimer As System.Windows.Forms.Timer
    Friend WithEvents SeznamZaOpozorila As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TipOfTheDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Path of the language file last chosen. It keeps its value between calls, so a language value
    ''' other than English or Slovenski reuses the previous file, and the StreamReader throws if no
    ''' path was ever set.
    ''' </summary>
    Dim lngfile As String

    Public Sub posodobi()
        branje_besed_v_polje()
        napisi_vse_besede()
    End Sub
    Private Sub branje_besed_v_polje()
        For i = 0 To i = word.Length
            Dim jezik As Object = preberi("language", preberi("setup language", "English"))
            ' Only these two values are handled, and both build lang\<name>.lng under the
            ' application folder from the language setting.
            If jezik = "English" Then
                lngfile = My.Application.Info.DirectoryPath & "\lang\" & preberi("language", "English") & ".lng"
            ElseIf jezik = "Slovenski" Then
                lngfile = My.Application.Info.DirectoryPath & "\lang\" & preberi("language", "Slovenski") & ".lng"
            End If
            ' The file is decoded with the system default encoding, so a .lng file saved in
            ' another encoding can show accented letters wrongly.
            Dim strrdr As StreamReader = New StreamReader(lngfile, System.Text.Encoding.Default)
            Dim strrd As String = strrdr.ReadToEnd()
            strrdr.Close()
            ' The file is split on line feeds, so each line but the last still ends with its
            ' carriage return; the Trim below removes it.
            Dim x As String() = strrd.Trim().Split(ControlChars.Lf)

            For j As Integer = 0 To x.Length - 1
                Dim st As String = x(j).Trim()     ' just in case you have any really long strings of "\r\n 
                ' in your text file and want to eliminate them
                Dim tok As String() = st.Split("=".ToCharArray(), 2)

                ' A line with no '=', including a blank one, still takes its slot and stores an
                ' empty string, which keeps the later indexes aligned.
                Dim val As String = If(tok.Length > 1, tok(1), "")
                ' Line j of the file fills word(j). For example, the tenth line becomes word(9),
                ' which labels both the Add menu item and the Add toolbar button.
                word(j) = val

            Next
        Next
    End Sub
    Private Sub napisi_vse_besede()
        ' Each index matches a line position in the language file. Where a menu item and a toolbar
        ' button do the same thing, they share one string.
        FileToolStripMenuItem.Text = word(0) '1
        EditToolStripMenuItem.Text = word(1) '2
        ToolsToolStripMenuItem.Text = word(2) '3
        HelpToolStripMenuItem.Text = word(3) '4
        NewToolStripMenuItem.Text = word(4) '5
        NewToolStripButton1.Text = word(4) '6
        OpenToolStripMenuItem.Text = word(5) '7
        OpenToolStripButton1.Text = word(5) '8
        SaveToolStripMenuItem.Text = word(6)
        SaveToolStripButton1.Text = word(6)
        PrintToolStripMenuItem.Text = word(7)
        PrintToolStripButton1.Text = word(7)
        ExitToolStripMenuItem.Text = word(8)
        AddToolStripMenuItem.Text = word(9)
        tsbAddTask.Text = word(9)
        EditToolStripMenuItem1.Text = word(10)
        tsbEditTask.Text = word(10)
        MoveUpToolStripMenuItem.Text = word(11)
        tsbMoveUp.Text = word(11)
        MoveDownToolStripMenuItem.Text = word(12)
        tsbMoveDown.Text = word(12)
        RemoveToolStripMenuItem.Text = word(13)
        tsbDeleteTask.Text = word(13)
        ' Options takes word(53) rather than the next index in sequence.
        OptionsToolStripMenuItem.Text = word(53)
        ToolStripButton1.Text = word(53)
        ContentsToolStripMenuItem.Text = word(15)
        HelpToolStripButton1.Text = word(15)
        AboutToolStripMenuItem.Text = word(16)
        CalendarGroupBox.Text = word(17)


        ClockGroupBox.Text = word(18)
        clhSubject.Text = word(20)
        clhPriority.Text = word(21)
        clhDueDate.Text = word(22)
        clhAlarm.Text = word(23)
        clhAlarmTime.Text = word(24)
        AlarmGroupBox.Text = word(41)


        SetDateLabel.Text = word(30)


        SetTimeLabel.Text = word(31)


        ' The alarm texts follow turned_on. When it is on, the label shows word(33) and the button
        ' word(35); when it is off, they show word(32) and word(34).
        If turned_on = True Then
            AlarmStatusLabel.Text = word(33)
            TurnOnButton.Text = word(35)
        Else
            AlarmStatusLabel.Text = word(32)
            TurnOnButton.Text = word(34)
        End If
        NotesGroupBox.Text = word(36)

        ShowToolStripMenuItem.Text = word(171)
        ExitToolStripMenuItem1.Text = word(8)      'EXIT 
        TipOfTheDayToolStripMenuItem.Text = word(197)

        ' Today's date is appended as text, so the caption shows the day on which posodobi last
        ' ran.
        TasksGroupBox.Text = word(19) & " - " & Today
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the main form goes through the form's normal closing events.
        Me.Close()
    End Sub
End Class
