<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.LanguageGroupBox = New System.Windows.Forms.GroupBox()
        Me.LanguageComboBox = New System.Windows.Forms.ComboBox()
        Me.ClockGroupBox = New System.Windows.Forms.GroupBox()
        Me.CaptionTypeLabel = New System.Windows.Forms.Label()
        Me.CaptionTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.CaptionTextBox = New System.Windows.Forms.TextBox()
        Me.InnerColorButton = New System.Windows.Forms.Button()
        Me.OuterColorButton = New System.Windows.Forms.Button()
        Me.HandColorButton = New System.Windows.Forms.Button()
        Me.SecondHandColorButton = New System.Windows.Forms.Button()
        Me.NumberStyleLabel = New System.Windows.Forms.Label()
        Me.NumberStyleComboBox = New System.Windows.Forms.ComboBox()
        Me.HandsStyleLabel = New System.Windows.Forms.Label()
        Me.HandsStyleComboBox = New System.Windows.Forms.ComboBox()
        Me.CalendarGroupBox = New System.Windows.Forms.GroupBox()
        Me.ShowTodayCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowTodayCircleCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowWeekNumbersCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstDayLabel = New System.Windows.Forms.Label()
        Me.FirstDayComboBox = New System.Windows.Forms.ComboBox()
        Me.NotesGroupBox = New System.Windows.Forms.GroupBox()
        Me.FontButton = New System.Windows.Forms.Button()
        Me.FontLabel = New System.Windows.Forms.Label()
        Me.BackgroundLabel = New System.Windows.Forms.Label()
        Me.BackgroundComboBox = New System.Windows.Forms.ComboBox()
        Me.MainWindowGroupBox = New System.Windows.Forms.GroupBox()
        Me.RememberPositionCheckBox = New System.Windows.Forms.CheckBox()
        Me.RememberSizeCheckBox = New System.Windows.Forms.CheckBox()
        Me.SaveColumnsCheckBox = New System.Windows.Forms.CheckBox()
        Me.SaveNotesCheckBox = New System.Windows.Forms.CheckBox()
        Me.StartCheckBox = New System.Windows.Forms.CheckBox()
        Me.NotifyIconWarningCheckBox = New System.Windows.Forms.CheckBox()
        Me.SplashScreenCheckBox = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.LanguageGroupBox.SuspendLayout()
        Me.ClockGroupBox.SuspendLayout()
        Me.CalendarGroupBox.SuspendLayout()
        Me.NotesGroupBox.SuspendLayout()
        Me.MainWindowGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'LanguageGroupBox
        '
        Me.LanguageGroupBox.Controls.Add(Me.LanguageComboBox)
        Me.LanguageGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.LanguageGroupBox.Size = New System.Drawing.Size(260, 50)
        Me.LanguageGroupBox.TabIndex = 0
        Me.LanguageGroupBox.TabStop = False
        Me.LanguageGroupBox.Name = "LanguageGroupBox"
        '
        'LanguageComboBox
        '
        Me.LanguageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageComboBox.Items.AddRange(New Object() {"English", "Slovenski"})
        Me.LanguageComboBox.Location = New System.Drawing.Point(10, 19)
        Me.LanguageComboBox.Size = New System.Drawing.Size(240, 21)
        Me.LanguageComboBox.TabIndex = 0
        Me.LanguageComboBox.Name = "LanguageComboBox"
        '
        'ClockGroupBox
        '
        Me.ClockGroupBox.Controls.Add(Me.CaptionTypeLabel)
        Me.ClockGroupBox.Controls.Add(Me.CaptionTypeComboBox)
        Me.ClockGroupBox.Controls.Add(Me.CaptionLabel)
        Me.ClockGroupBox.Controls.Add(Me.CaptionTextBox)
        Me.ClockGroupBox.Controls.Add(Me.InnerColorButton)
        Me.ClockGroupBox.Controls.Add(Me.OuterColorButton)
        Me.ClockGroupBox.Controls.Add(Me.HandColorButton)
        Me.ClockGroupBox.Controls.Add(Me.SecondHandColorButton)
        Me.ClockGroupBox.Controls.Add(Me.NumberStyleLabel)
        Me.ClockGroupBox.Controls.Add(Me.NumberStyleComboBox)
        Me.ClockGroupBox.Controls.Add(Me.HandsStyleLabel)
        Me.ClockGroupBox.Controls.Add(Me.HandsStyleComboBox)
        Me.ClockGroupBox.Location = New System.Drawing.Point(12, 68)
        Me.ClockGroupBox.Size = New System.Drawing.Size(260, 195)
        Me.ClockGroupBox.TabIndex = 1
        Me.ClockGroupBox.TabStop = False
        Me.ClockGroupBox.Name = "ClockGroupBox"
        '
        'CaptionTypeLabel
        '
        Me.CaptionTypeLabel.AutoSize = True
        Me.CaptionTypeLabel.Location = New System.Drawing.Point(10, 23)
        Me.CaptionTypeLabel.TabIndex = 0
        Me.CaptionTypeLabel.Name = "CaptionTypeLabel"
        '
        'CaptionTypeComboBox
        '
        Me.CaptionTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CaptionTypeComboBox.Location = New System.Drawing.Point(120, 19)
        Me.CaptionTypeComboBox.Size = New System.Drawing.Size(130, 21)
        Me.CaptionTypeComboBox.TabIndex = 1
        Me.CaptionTypeComboBox.Name = "CaptionTypeComboBox"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(10, 50)
        Me.CaptionLabel.TabIndex = 2
        Me.CaptionLabel.Name = "CaptionLabel"
        '
        'CaptionTextBox
        '
        Me.CaptionTextBox.Location = New System.Drawing.Point(120, 47)
        Me.CaptionTextBox.Size = New System.Drawing.Size(130, 21)
        Me.CaptionTextBox.TabIndex = 3
        Me.CaptionTextBox.Name = "CaptionTextBox"
        '
        'InnerColorButton
        '
        Me.InnerColorButton.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.InnerColorButton.Location = New System.Drawing.Point(10, 76)
        Me.InnerColorButton.Size = New System.Drawing.Size(115, 23)
        Me.InnerColorButton.TabIndex = 4
        Me.InnerColorButton.Tag = "inner color"
        Me.InnerColorButton.UseVisualStyleBackColor = False
        Me.InnerColorButton.Name = "InnerColorButton"
        '
        'OuterColorButton
        '
        Me.OuterColorButton.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.OuterColorButton.Location = New System.Drawing.Point(135, 76)
        Me.OuterColorButton.Size = New System.Drawing.Size(115, 23)
        Me.OuterColorButton.TabIndex = 5
        Me.OuterColorButton.Tag = "outer color"
        Me.OuterColorButton.UseVisualStyleBackColor = False
        Me.OuterColorButton.Name = "OuterColorButton"
        '
        'HandColorButton
        '
        Me.HandColorButton.BackColor = System.Drawing.Color.FromArgb(0, 0, 0)
        Me.HandColorButton.Location = New System.Drawing.Point(10, 105)
        Me.HandColorButton.Size = New System.Drawing.Size(115, 23)
        Me.HandColorButton.TabIndex = 6
        Me.HandColorButton.Tag = "hand color"
        Me.HandColorButton.UseVisualStyleBackColor = False
        Me.HandColorButton.Name = "HandColorButton"
        '
        'SecondHandColorButton
        '
        Me.SecondHandColorButton.BackColor = System.Drawing.Color.FromArgb(255, 0, 0)
        Me.SecondHandColorButton.Location = New System.Drawing.Point(135, 105)
        Me.SecondHandColorButton.Size = New System.Drawing.Size(115, 23)
        Me.SecondHandColorButton.TabIndex = 7
        Me.SecondHandColorButton.Tag = "second hand color"
        Me.SecondHandColorButton.UseVisualStyleBackColor = False
        Me.SecondHandColorButton.Name = "SecondHandColorButton"
        '
        'NumberStyleLabel
        '
        Me.NumberStyleLabel.AutoSize = True
        Me.NumberStyleLabel.Location = New System.Drawing.Point(10, 141)
        Me.NumberStyleLabel.TabIndex = 8
        Me.NumberStyleLabel.Name = "NumberStyleLabel"
        '
        'NumberStyleComboBox
        '
        Me.NumberStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumberStyleComboBox.Location = New System.Drawing.Point(120, 137)
        Me.NumberStyleComboBox.Size = New System.Drawing.Size(130, 21)
        Me.NumberStyleComboBox.TabIndex = 9
        Me.NumberStyleComboBox.Name = "NumberStyleComboBox"
        '
        'HandsStyleLabel
        '
        Me.HandsStyleLabel.AutoSize = True
        Me.HandsStyleLabel.Location = New System.Drawing.Point(10, 168)
        Me.HandsStyleLabel.TabIndex = 10
        Me.HandsStyleLabel.Name = "HandsStyleLabel"
        '
        'HandsStyleComboBox
        '
        Me.HandsStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HandsStyleComboBox.Location = New System.Drawing.Point(120, 164)
        Me.HandsStyleComboBox.Size = New System.Drawing.Size(130, 21)
        Me.HandsStyleComboBox.TabIndex = 11
        Me.HandsStyleComboBox.Name = "HandsStyleComboBox"
        '
        'CalendarGroupBox
        '
        Me.CalendarGroupBox.Controls.Add(Me.ShowTodayCheckBox)
        Me.CalendarGroupBox.Controls.Add(Me.ShowTodayCircleCheckBox)
        Me.CalendarGroupBox.Controls.Add(Me.ShowWeekNumbersCheckBox)
        Me.CalendarGroupBox.Controls.Add(Me.FirstDayLabel)
        Me.CalendarGroupBox.Controls.Add(Me.FirstDayComboBox)
        Me.CalendarGroupBox.Location = New System.Drawing.Point(12, 269)
        Me.CalendarGroupBox.Size = New System.Drawing.Size(260, 120)
        Me.CalendarGroupBox.TabIndex = 2
        Me.CalendarGroupBox.TabStop = False
        Me.CalendarGroupBox.Name = "CalendarGroupBox"
        '
        'ShowTodayCheckBox
        '
        Me.ShowTodayCheckBox.Checked = True
        Me.ShowTodayCheckBox.AutoSize = True
        Me.ShowTodayCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.ShowTodayCheckBox.TabIndex = 0
        Me.ShowTodayCheckBox.Tag = "show today"
        Me.ShowTodayCheckBox.Name = "ShowTodayCheckBox"
        '
        'ShowTodayCircleCheckBox
        '
        Me.ShowTodayCircleCheckBox.Checked = True
        Me.ShowTodayCircleCheckBox.AutoSize = True
        Me.ShowTodayCircleCheckBox.Location = New System.Drawing.Point(10, 43)
        Me.ShowTodayCircleCheckBox.TabIndex = 1
        Me.ShowTodayCircleCheckBox.Tag = "show today circle"
        Me.ShowTodayCircleCheckBox.Name = "ShowTodayCircleCheckBox"
        '
        'ShowWeekNumbersCheckBox
        '
        Me.ShowWeekNumbersCheckBox.AutoSize = True
        Me.ShowWeekNumbersCheckBox.Location = New System.Drawing.Point(10, 66)
        Me.ShowWeekNumbersCheckBox.TabIndex = 2
        Me.ShowWeekNumbersCheckBox.Tag = "show week numbers"
        Me.ShowWeekNumbersCheckBox.Name = "ShowWeekNumbersCheckBox"
        '
        'FirstDayLabel
        '
        Me.FirstDayLabel.AutoSize = True
        Me.FirstDayLabel.Location = New System.Drawing.Point(10, 94)
        Me.FirstDayLabel.TabIndex = 3
        Me.FirstDayLabel.Name = "FirstDayLabel"
        '
        'FirstDayComboBox
        '
        Me.FirstDayComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstDayComboBox.Location = New System.Drawing.Point(120, 90)
        Me.FirstDayComboBox.Size = New System.Drawing.Size(130, 21)
        Me.FirstDayComboBox.TabIndex = 4
        Me.FirstDayComboBox.Name = "FirstDayComboBox"
        '
        'NotesGroupBox
        '
        Me.NotesGroupBox.Controls.Add(Me.FontButton)
        Me.NotesGroupBox.Controls.Add(Me.FontLabel)
        Me.NotesGroupBox.Controls.Add(Me.BackgroundLabel)
        Me.NotesGroupBox.Controls.Add(Me.BackgroundComboBox)
        Me.NotesGroupBox.Location = New System.Drawing.Point(284, 12)
        Me.NotesGroupBox.Size = New System.Drawing.Size(260, 85)
        Me.NotesGroupBox.TabIndex = 3
        Me.NotesGroupBox.TabStop = False
        Me.NotesGroupBox.Name = "NotesGroupBox"
        '
        'FontButton
        '
        Me.FontButton.Location = New System.Drawing.Point(10, 19)
        Me.FontButton.Size = New System.Drawing.Size(100, 23)
        Me.FontButton.TabIndex = 0
        Me.FontButton.Name = "FontButton"
        '
        'FontLabel
        '
        Me.FontLabel.AutoSize = True
        Me.FontLabel.Location = New System.Drawing.Point(120, 24)
        Me.FontLabel.TabIndex = 1
        Me.FontLabel.Name = "FontLabel"
        '
        'BackgroundLabel
        '
        Me.BackgroundLabel.AutoSize = True
        Me.BackgroundLabel.Location = New System.Drawing.Point(10, 55)
        Me.BackgroundLabel.TabIndex = 2
        Me.BackgroundLabel.Name = "BackgroundLabel"
        '
        'BackgroundComboBox
        '
        Me.BackgroundComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BackgroundComboBox.Location = New System.Drawing.Point(120, 51)
        Me.BackgroundComboBox.Size = New System.Drawing.Size(130, 21)
        Me.BackgroundComboBox.TabIndex = 3
        Me.BackgroundComboBox.Name = "BackgroundComboBox"
        '
        'MainWindowGroupBox
        '
        Me.MainWindowGroupBox.Controls.Add(Me.RememberPositionCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.RememberSizeCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.SaveColumnsCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.SaveNotesCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.StartCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.NotifyIconWarningCheckBox)
        Me.MainWindowGroupBox.Controls.Add(Me.SplashScreenCheckBox)
        Me.MainWindowGroupBox.Location = New System.Drawing.Point(284, 103)
        Me.MainWindowGroupBox.Size = New System.Drawing.Size(260, 190)
        Me.MainWindowGroupBox.TabIndex = 4
        Me.MainWindowGroupBox.TabStop = False
        Me.MainWindowGroupBox.Name = "MainWindowGroupBox"
        '
        'RememberPositionCheckBox
        '
        Me.RememberPositionCheckBox.AutoSize = True
        Me.RememberPositionCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.RememberPositionCheckBox.TabIndex = 0
        Me.RememberPositionCheckBox.Tag = "remember last position of main window"
        Me.RememberPositionCheckBox.Name = "RememberPositionCheckBox"
        '
        'RememberSizeCheckBox
        '
        Me.RememberSizeCheckBox.Checked = True
        Me.RememberSizeCheckBox.AutoSize = True
        Me.RememberSizeCheckBox.Location = New System.Drawing.Point(10, 43)
        Me.RememberSizeCheckBox.TabIndex = 1
        Me.RememberSizeCheckBox.Tag = "remember size of main window"
        Me.RememberSizeCheckBox.Name = "RememberSizeCheckBox"
        '
        'SaveColumnsCheckBox
        '
        Me.SaveColumnsCheckBox.Checked = True
        Me.SaveColumnsCheckBox.AutoSize = True
        Me.SaveColumnsCheckBox.Location = New System.Drawing.Point(10, 66)
        Me.SaveColumnsCheckBox.TabIndex = 2
        Me.SaveColumnsCheckBox.Tag = "save columns width"
        Me.SaveColumnsCheckBox.Name = "SaveColumnsCheckBox"
        '
        'SaveNotesCheckBox
        '
        Me.SaveNotesCheckBox.Checked = True
        Me.SaveNotesCheckBox.AutoSize = True
        Me.SaveNotesCheckBox.Location = New System.Drawing.Point(10, 89)
        Me.SaveNotesCheckBox.TabIndex = 3
        Me.SaveNotesCheckBox.Tag = "save notes on exit"
        Me.SaveNotesCheckBox.Name = "SaveNotesCheckBox"
        '
        'StartCheckBox
        '
        Me.StartCheckBox.Checked = True
        Me.StartCheckBox.AutoSize = True
        Me.StartCheckBox.Location = New System.Drawing.Point(10, 112)
        Me.StartCheckBox.TabIndex = 4
        Me.StartCheckBox.Tag = "start organizer when windows start"
        Me.StartCheckBox.Name = "StartCheckBox"
        '
        'NotifyIconWarningCheckBox
        '
        Me.NotifyIconWarningCheckBox.Checked = True
        Me.NotifyIconWarningCheckBox.AutoSize = True
        Me.NotifyIconWarningCheckBox.Location = New System.Drawing.Point(10, 135)
        Me.NotifyIconWarningCheckBox.TabIndex = 5
        Me.NotifyIconWarningCheckBox.Tag = "notify icon warning"
        Me.NotifyIconWarningCheckBox.Name = "NotifyIconWarningCheckBox"
        '
        'SplashScreenCheckBox
        '
        Me.SplashScreenCheckBox.Checked = True
        Me.SplashScreenCheckBox.AutoSize = True
        Me.SplashScreenCheckBox.Location = New System.Drawing.Point(10, 158)
        Me.SplashScreenCheckBox.TabIndex = 6
        Me.SplashScreenCheckBox.Tag = "show splash screen at startup"
        Me.SplashScreenCheckBox.Name = "SplashScreenCheckBox"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(388, 366)
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(469, 366)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(556, 401)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.MainWindowGroupBox)
        Me.Controls.Add(Me.NotesGroupBox)
        Me.Controls.Add(Me.CalendarGroupBox)
        Me.Controls.Add(Me.ClockGroupBox)
        Me.Controls.Add(Me.LanguageGroupBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.Name = "Options"
        Me.MainWindowGroupBox.ResumeLayout(False)
        Me.MainWindowGroupBox.PerformLayout()
        Me.NotesGroupBox.ResumeLayout(False)
        Me.NotesGroupBox.PerformLayout()
        Me.CalendarGroupBox.ResumeLayout(False)
        Me.CalendarGroupBox.PerformLayout()
        Me.ClockGroupBox.ResumeLayout(False)
        Me.ClockGroupBox.PerformLayout()
        Me.LanguageGroupBox.ResumeLayout(False)
        Me.LanguageGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LanguageGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LanguageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClockGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CaptionTypeLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InnerColorButton As System.Windows.Forms.Button
    Friend WithEvents OuterColorButton As System.Windows.Forms.Button
    Friend WithEvents HandColorButton As System.Windows.Forms.Button
    Friend WithEvents SecondHandColorButton As System.Windows.Forms.Button
    Friend WithEvents NumberStyleLabel As System.Windows.Forms.Label
    Friend WithEvents NumberStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HandsStyleLabel As System.Windows.Forms.Label
    Friend WithEvents HandsStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CalendarGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ShowTodayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowTodayCircleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowWeekNumbersCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstDayLabel As System.Windows.Forms.Label
    Friend WithEvents FirstDayComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NotesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FontButton As System.Windows.Forms.Button
    Friend WithEvents FontLabel As System.Windows.Forms.Label
    Friend WithEvents BackgroundLabel As System.Windows.Forms.Label
    Friend WithEvents BackgroundComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MainWindowGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RememberPositionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RememberSizeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveColumnsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveNotesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyIconWarningCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SplashScreenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
