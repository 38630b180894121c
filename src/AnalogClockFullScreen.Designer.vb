<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalogClockFullScreen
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
        Me.components = New System.ComponentModel.Container
        Me.AnalogClock1 = New Organizer.AnalogClock
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'AnalogClock1
        '
        Me.AnalogClock1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnalogClock1.Caption = "CLOCK"
        Me.AnalogClock1.ClockStyle = Organizer.AnalogClock.ClockStyles.Standard
        Me.AnalogClock1.DateStyle = Organizer.AnalogClock.DateStyles.Full
        Me.AnalogClock1.Enabled = False
        Me.AnalogClock1.HandColor = System.Drawing.Color.Black
        Me.AnalogClock1.HandStyle = Organizer.AnalogClock.HandStyles.Uniform
        Me.AnalogClock1.InnerColor = System.Drawing.Color.SkyBlue
        Me.AnalogClock1.Location = New System.Drawing.Point(0, 0)
        Me.AnalogClock1.Name = "AnalogClock1"
        Me.AnalogClock1.NumberStyle = Organizer.AnalogClock.NumberStyles.All
        Me.AnalogClock1.OuterColor = System.Drawing.Color.SteelBlue
        Me.AnalogClock1.SecondHandColor = System.Drawing.Color.Red
        Me.AnalogClock1.Size = New System.Drawing.Size(150, 150)
        Me.AnalogClock1.TabIndex = 0
        Me.AnalogClock1.TextColor = System.Drawing.Color.Empty
        Me.AnalogClock1.TickColor = System.Drawing.Color.Black
        Me.AnalogClock1.TickStyle = Organizer.AnalogClock.TickStyles.All
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'AnalogClockFullScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(355, 247)
        Me.Controls.Add(Me.AnalogClock1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AnalogClockFullScreen"
        Me.ShowInTaskbar = False
        Me.Text = "AnalogClockFullScreen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AnalogClock1 As Organizer.AnalogClock
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
