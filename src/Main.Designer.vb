<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
            ' Mono's NotifyIcon does not add itself to components; left to its finalizer, it ends
            ' the process before the registry values are written.
            NotifyIcon1.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MoveUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoveDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TipOfTheDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.CalendarStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.NotesGroupBox = New System.Windows.Forms.GroupBox
        Me.NotesTextBox = New System.Windows.Forms.TextBox
        Me.NotesPicture = New System.Windows.Forms.PictureBox
        Me.AlarmGroupBox = New System.Windows.Forms.GroupBox
        Me.AlarmStatusLabel = New System.Windows.Forms.Label
        Me.SetTimeLabel = New System.Windows.Forms.Label
        Me.SetDateLabel = New System.Windows.Forms.Label
        Me.TimePicker = New System.Windows.Forms.DateTimePicker
        Me.DatePicker = New System.Windows.Forms.DateTimePicker
        Me.TurnOnButton = New System.Windows.Forms.Button
        Me.SnoozeMinutes = New System.Windows.Forms.Label
        Me.ClockGroupBox = New System.Windows.Forms.GroupBox
        Me.TasksGroupBox = New System.Windows.Forms.GroupBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbAddTask = New System.Windows.Forms.ToolStripButton
        Me.tsbEditTask = New System.Windows.Forms.ToolStripButton
        Me.tsbMoveUp = New System.Windows.Forms.ToolStripButton
        Me.tsbMoveDown = New System.Windows.Forms.ToolStripButton
        Me.tsbDeleteTask = New System.Windows.Forms.ToolStripButton
        Me.TasksList = New System.Windows.Forms.ListView
        Me.clhSubject = New System.Windows.Forms.ColumnHeader
        Me.clhPriority = New System.Windows.Forms.ColumnHeader
        Me.clhDueDate = New System.Windows.Forms.ColumnHeader
        Me.clhAlarm = New System.Windows.Forms.ColumnHeader
        Me.clhAlarmTime = New System.Windows.Forms.ColumnHeader
        Me.SeznamZaOpozorila = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.CalendarGroupBox = New System.Windows.Forms.GroupBox
        Me.Calendar = New System.Windows.Forms.MonthCalendar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.PrintToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WindowStateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SnoozeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AlarmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.AnalogClock1 = New Organizer.AnalogClock
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.NotesGroupBox.SuspendLayout()
        CType(Me.NotesPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlarmGroupBox.SuspendLayout()
        Me.ClockGroupBox.SuspendLayout()
        Me.TasksGroupBox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.CalendarGroupBox.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(889, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.toolStripSeparator1, Me.PrintToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(160, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "&Save..."
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PrintToolStripMenuItem.Text = "&Print..."
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem1, Me.MoveUpToolStripMenuItem, Me.MoveDownToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Image = CType(resources.GetObject("AddToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AddToolStripMenuItem.Text = "Add..."
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.Image = CType(resources.GetObject("EditToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.EditToolStripMenuItem1.Text = "Edit..."
        '
        'MoveUpToolStripMenuItem
        '
        Me.MoveUpToolStripMenuItem.Image = CType(resources.GetObject("MoveUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MoveUpToolStripMenuItem.Name = "MoveUpToolStripMenuItem"
        Me.MoveUpToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.MoveUpToolStripMenuItem.Text = "Move up"
        '
        'MoveDownToolStripMenuItem
        '
        Me.MoveDownToolStripMenuItem.Image = CType(resources.GetObject("MoveDownToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MoveDownToolStripMenuItem.Name = "MoveDownToolStripMenuItem"
        Me.MoveDownToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.MoveDownToolStripMenuItem.Text = "Move down"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Image = CType(resources.GetObject("RemoveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.TipOfTheDayToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents..."
        '
        'TipOfTheDayToolStripMenuItem
        '
        Me.TipOfTheDayToolStripMenuItem.Name = "TipOfTheDayToolStripMenuItem"
        Me.TipOfTheDayToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.TipOfTheDayToolStripMenuItem.Text = "Tip of the day"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(157, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.StatusStrip1)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.NotesGroupBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.AlarmGroupBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ClockGroupBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.TasksGroupBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.CalendarGroupBox)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(889, 415)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(889, 486)
        Me.ToolStripContainer1.TabIndex = 3
        Me.ToolStripContainer1.Text = "ToolStripContainer2"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        'Mono's panel sizes itself to one row of strips: room for the menu's row and the toolbar's.
        Me.ToolStripContainer1.TopToolStripPanel.MinimumSize = New System.Drawing.Size(0, 49)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalendarStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(889, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'CalendarStatusLabel
        '
        Me.CalendarStatusLabel.Name = "CalendarStatusLabel"
        Me.CalendarStatusLabel.Size = New System.Drawing.Size(874, 17)
        Me.CalendarStatusLabel.Spring = True
        Me.CalendarStatusLabel.Text = "No calendar entries for today."
        '
        'NotesGroupBox
        '
        Me.NotesGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesGroupBox.Controls.Add(Me.NotesTextBox)
        Me.NotesGroupBox.Controls.Add(Me.NotesPicture)
        Me.NotesGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NotesGroupBox.Location = New System.Drawing.Point(668, 209)
        Me.NotesGroupBox.Name = "NotesGroupBox"
        Me.NotesGroupBox.Size = New System.Drawing.Size(209, 184)
        Me.NotesGroupBox.TabIndex = 1
        Me.NotesGroupBox.TabStop = False
        Me.NotesGroupBox.Text = "Notes"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NotesTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NotesTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NotesTextBox.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NotesTextBox.Location = New System.Drawing.Point(30, 37)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(140, 116)
        Me.NotesTextBox.TabIndex = 0
        '
        'NotesPicture
        '
        Me.NotesPicture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NotesPicture.Image = CType(resources.GetObject("NotesPicture.Image"), System.Drawing.Image)
        Me.NotesPicture.Location = New System.Drawing.Point(6, 19)
        Me.NotesPicture.Name = "NotesPicture"
        Me.NotesPicture.Size = New System.Drawing.Size(197, 159)
        Me.NotesPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.NotesPicture.TabIndex = 0
        Me.NotesPicture.TabStop = False
        '
        'AlarmGroupBox
        '
        Me.AlarmGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlarmGroupBox.Controls.Add(Me.AlarmStatusLabel)
        Me.AlarmGroupBox.Controls.Add(Me.SetTimeLabel)
        Me.AlarmGroupBox.Controls.Add(Me.SetDateLabel)
        Me.AlarmGroupBox.Controls.Add(Me.TimePicker)
        Me.AlarmGroupBox.Controls.Add(Me.DatePicker)
        Me.AlarmGroupBox.Controls.Add(Me.TurnOnButton)
        Me.AlarmGroupBox.Controls.Add(Me.SnoozeMinutes)
        Me.AlarmGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AlarmGroupBox.Location = New System.Drawing.Point(668, 10)
        Me.AlarmGroupBox.Name = "AlarmGroupBox"
        Me.AlarmGroupBox.Size = New System.Drawing.Size(209, 193)
        Me.AlarmGroupBox.TabIndex = 0
        Me.AlarmGroupBox.TabStop = False
        Me.AlarmGroupBox.Text = "Set alarm"
        '
        'AlarmStatusLabel
        '
        Me.AlarmStatusLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AlarmStatusLabel.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AlarmStatusLabel.Location = New System.Drawing.Point(6, 95)
        Me.AlarmStatusLabel.Name = "AlarmStatusLabel"
        Me.AlarmStatusLabel.Size = New System.Drawing.Size(197, 30)
        Me.AlarmStatusLabel.TabIndex = 5
        Me.AlarmStatusLabel.Text = "Turned off."
        Me.AlarmStatusLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SetTimeLabel
        '
        Me.SetTimeLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SetTimeLabel.AutoSize = True
        Me.SetTimeLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SetTimeLabel.Location = New System.Drawing.Point(106, 42)
        Me.SetTimeLabel.Name = "SetTimeLabel"
        Me.SetTimeLabel.Size = New System.Drawing.Size(50, 13)
        Me.SetTimeLabel.TabIndex = 0
        Me.SetTimeLabel.Text = "Set time:"
        '
        'SetDateLabel
        '
        Me.SetDateLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SetDateLabel.AutoSize = True
        Me.SetDateLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SetDateLabel.Location = New System.Drawing.Point(4, 42)
        Me.SetDateLabel.Name = "SetDateLabel"
        Me.SetDateLabel.Size = New System.Drawing.Size(52, 13)
        Me.SetDateLabel.TabIndex = 4
        Me.SetDateLabel.Text = "Set date:"
        '
        'TimePicker
        '
        Me.TimePicker.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TimePicker.CustomFormat = "18:55:00"
        Me.TimePicker.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePicker.Location = New System.Drawing.Point(108, 60)
        Me.TimePicker.Name = "TimePicker"
        Me.TimePicker.ShowUpDown = True
        Me.TimePicker.Size = New System.Drawing.Size(95, 21)
        Me.TimePicker.TabIndex = 2
        '
        'DatePicker
        '
        Me.DatePicker.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DatePicker.CustomFormat = "11.7.2008"
        Me.DatePicker.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePicker.Location = New System.Drawing.Point(6, 60)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(95, 21)
        Me.DatePicker.TabIndex = 1
        '
        'TurnOnButton
        '
        Me.TurnOnButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TurnOnButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TurnOnButton.Location = New System.Drawing.Point(65, 131)
        Me.TurnOnButton.Name = "TurnOnButton"
        Me.TurnOnButton.Size = New System.Drawing.Size(75, 23)
        Me.TurnOnButton.TabIndex = 0
        Me.TurnOnButton.Text = "Turn on!"
        Me.TurnOnButton.UseVisualStyleBackColor = True
        '
        'SnoozeMinutes
        '
        Me.SnoozeMinutes.AutoSize = True
        Me.SnoozeMinutes.Location = New System.Drawing.Point(77, 136)
        Me.SnoozeMinutes.Name = "SnoozeMinutes"
        Me.SnoozeMinutes.Size = New System.Drawing.Size(38, 13)
        Me.SnoozeMinutes.TabIndex = 6
        Me.SnoozeMinutes.Text = "Label1"
        '
        'ClockGroupBox
        '
        Me.ClockGroupBox.Controls.Add(Me.AnalogClock1)
        Me.ClockGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ClockGroupBox.Location = New System.Drawing.Point(12, 209)
        Me.ClockGroupBox.Name = "ClockGroupBox"
        Me.ClockGroupBox.Size = New System.Drawing.Size(192, 184)
        Me.ClockGroupBox.TabIndex = 4
        Me.ClockGroupBox.TabStop = False
        Me.ClockGroupBox.Text = "Clock"
        '
        'TasksGroupBox
        '
        Me.TasksGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TasksGroupBox.Controls.Add(Me.ToolStrip2)
        Me.TasksGroupBox.Controls.Add(Me.TasksList)
        Me.TasksGroupBox.Controls.Add(Me.SeznamZaOpozorila)
        Me.TasksGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TasksGroupBox.Location = New System.Drawing.Point(210, 10)
        Me.TasksGroupBox.Name = "TasksGroupBox"
        Me.TasksGroupBox.Size = New System.Drawing.Size(452, 390)
        Me.TasksGroupBox.TabIndex = 3
        Me.TasksGroupBox.TabStop = False
        Me.TasksGroupBox.Text = "Tasks - 17.2.2008"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddTask, Me.tsbEditTask, Me.tsbMoveUp, Me.tsbMoveDown, Me.tsbDeleteTask})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 362)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(446, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbAddTask
        '
        Me.tsbAddTask.Image = CType(resources.GetObject("tsbAddTask.Image"), System.Drawing.Image)
        Me.tsbAddTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddTask.Name = "tsbAddTask"
        Me.tsbAddTask.Size = New System.Drawing.Size(58, 22)
        Me.tsbAddTask.Text = "Add..."
        '
        'tsbEditTask
        '
        Me.tsbEditTask.Image = CType(resources.GetObject("tsbEditTask.Image"), System.Drawing.Image)
        Me.tsbEditTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditTask.Name = "tsbEditTask"
        Me.tsbEditTask.Size = New System.Drawing.Size(57, 22)
        Me.tsbEditTask.Text = "Edit..."
        '
        'tsbMoveUp
        '
        Me.tsbMoveUp.Image = CType(resources.GetObject("tsbMoveUp.Image"), System.Drawing.Image)
        Me.tsbMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveUp.Name = "tsbMoveUp"
        Me.tsbMoveUp.Size = New System.Drawing.Size(68, 22)
        Me.tsbMoveUp.Text = "Move up"
        '
        'tsbMoveDown
        '
        Me.tsbMoveDown.Image = CType(resources.GetObject("tsbMoveDown.Image"), System.Drawing.Image)
        Me.tsbMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveDown.Name = "tsbMoveDown"
        Me.tsbMoveDown.Size = New System.Drawing.Size(82, 22)
        Me.tsbMoveDown.Text = "Move down"
        '
        'tsbDeleteTask
        '
        Me.tsbDeleteTask.Image = CType(resources.GetObject("tsbDeleteTask.Image"), System.Drawing.Image)
        Me.tsbDeleteTask.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteTask.Name = "tsbDeleteTask"
        Me.tsbDeleteTask.Size = New System.Drawing.Size(66, 22)
        Me.tsbDeleteTask.Text = "Remove"
        '
        'TasksList
        '
        Me.TasksList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TasksList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhSubject, Me.clhPriority, Me.clhDueDate, Me.clhAlarm, Me.clhAlarmTime})
        Me.TasksList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TasksList.FullRowSelect = True
        Me.TasksList.GridLines = True
        Me.TasksList.Location = New System.Drawing.Point(7, 19)
        Me.TasksList.MultiSelect = False
        Me.TasksList.Name = "TasksList"
        Me.TasksList.Size = New System.Drawing.Size(439, 337)
        Me.TasksList.TabIndex = 0
        Me.TasksList.UseCompatibleStateImageBehavior = False
        Me.TasksList.View = System.Windows.Forms.View.Details
        '
        'clhSubject
        '
        Me.clhSubject.Text = "Subject"
        Me.clhSubject.Width = 191
        '
        'clhPriority
        '
        Me.clhPriority.Text = "Priority"
        Me.clhPriority.Width = 54
        '
        'clhDueDate
        '
        Me.clhDueDate.Text = "Due date"
        Me.clhDueDate.Width = 75
        '
        'clhAlarm
        '
        Me.clhAlarm.Text = "Alarm"
        Me.clhAlarm.Width = 44
        '
        'clhAlarmTime
        '
        Me.clhAlarmTime.Text = "Alarm time"
        Me.clhAlarmTime.Width = 70
        '
        'SeznamZaOpozorila
        '
        Me.SeznamZaOpozorila.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.SeznamZaOpozorila.Location = New System.Drawing.Point(123, 92)
        Me.SeznamZaOpozorila.Name = "SeznamZaOpozorila"
        Me.SeznamZaOpozorila.Size = New System.Drawing.Size(121, 97)
        Me.SeznamZaOpozorila.TabIndex = 2
        Me.SeznamZaOpozorila.UseCompatibleStateImageBehavior = False
        Me.SeznamZaOpozorila.View = System.Windows.Forms.View.Details
        Me.SeznamZaOpozorila.Visible = False
        '
        'CalendarGroupBox
        '
        Me.CalendarGroupBox.Controls.Add(Me.Calendar)
        Me.CalendarGroupBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CalendarGroupBox.Location = New System.Drawing.Point(12, 10)
        Me.CalendarGroupBox.Name = "CalendarGroupBox"
        Me.CalendarGroupBox.Size = New System.Drawing.Size(192, 193)
        Me.CalendarGroupBox.TabIndex = 2
        Me.CalendarGroupBox.TabStop = False
        Me.CalendarGroupBox.Text = "Calendar"
        '
        'Calendar
        '
        Me.Calendar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Calendar.Location = New System.Drawing.Point(12, 25)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "Calendar"
        Me.Calendar.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton1, Me.OpenToolStripButton1, Me.SaveToolStripButton1, Me.PrintToolStripButton1, Me.toolStripSeparator6, Me.ToolStripButton1, Me.toolStripSeparator7, Me.HelpToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'NewToolStripButton1
        '
        Me.NewToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton1.Image = CType(resources.GetObject("NewToolStripButton1.Image"), System.Drawing.Image)
        Me.NewToolStripButton1.Name = "NewToolStripButton1"
        Me.NewToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton1.Text = "&New"
        '
        'OpenToolStripButton1
        '
        Me.OpenToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton1.Image = CType(resources.GetObject("OpenToolStripButton1.Image"), System.Drawing.Image)
        Me.OpenToolStripButton1.Name = "OpenToolStripButton1"
        Me.OpenToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton1.Text = "&Open"
        '
        'SaveToolStripButton1
        '
        Me.SaveToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton1.Image = CType(resources.GetObject("SaveToolStripButton1.Image"), System.Drawing.Image)
        Me.SaveToolStripButton1.Name = "SaveToolStripButton1"
        Me.SaveToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton1.Text = "&Save"
        '
        'PrintToolStripButton1
        '
        Me.PrintToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton1.Image = CType(resources.GetObject("PrintToolStripButton1.Image"), System.Drawing.Image)
        Me.PrintToolStripButton1.Name = "PrintToolStripButton1"
        Me.PrintToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton1.Text = "&Print"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripButton1.Text = "&Options..."
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton1
        '
        Me.HelpToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton1.Image = CType(resources.GetObject("HelpToolStripButton1.Image"), System.Drawing.Image)
        Me.HelpToolStripButton1.Name = "HelpToolStripButton1"
        Me.HelpToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton1.Text = "He&lp"
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 1000
        '
        'WindowStateTimer
        '
        Me.WindowStateTimer.Enabled = True
        '
        'SnoozeTimer
        '
        Me.SnoozeTimer.Interval = 60000
        '
        'AlarmTimer
        '
        Me.AlarmTimer.Enabled = True
        Me.AlarmTimer.Interval = 250
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(107, 54)
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.ShowToolStripMenuItem.Text = "Hide"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(103, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "He&lp"
        '
        'AnalogClock1
        '
        Me.AnalogClock1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AnalogClock1.Caption = "Organizer"
        Me.AnalogClock1.ClockStyle = Organizer.AnalogClock.ClockStyles.Standard
        Me.AnalogClock1.DateStyle = Organizer.AnalogClock.DateStyles.None
        Me.AnalogClock1.Enabled = False
        Me.AnalogClock1.ForeColor = System.Drawing.Color.Black
        Me.AnalogClock1.HandColor = System.Drawing.Color.Black
        Me.AnalogClock1.HandStyle = Organizer.AnalogClock.HandStyles.Uniform
        Me.AnalogClock1.InnerColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AnalogClock1.Location = New System.Drawing.Point(6, 14)
        Me.AnalogClock1.Name = "AnalogClock1"
        Me.AnalogClock1.NumberStyle = Organizer.AnalogClock.NumberStyles.Quadric
        Me.AnalogClock1.OuterColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AnalogClock1.SecondHandColor = System.Drawing.Color.Red
        Me.AnalogClock1.Size = New System.Drawing.Size(180, 164)
        Me.AnalogClock1.TabIndex = 0
        Me.AnalogClock1.TextColor = System.Drawing.Color.Empty
        Me.AnalogClock1.TickColor = System.Drawing.Color.Black
        Me.AnalogClock1.TickStyle = Organizer.AnalogClock.TickStyles.All
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 486)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(897, 513)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organizer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.NotesGroupBox.ResumeLayout(False)
        Me.NotesGroupBox.PerformLayout()
        CType(Me.NotesPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlarmGroupBox.ResumeLayout(False)
        Me.AlarmGroupBox.PerformLayout()
        Me.ClockGroupBox.ResumeLayout(False)
        Me.TasksGroupBox.ResumeLayout(False)
        Me.TasksGroupBox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.CalendarGroupBox.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SetTimeLabel As System.Windows.Forms.Label
    Friend WithEvents SetDateLabel As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
End Class
