''' <summary>
''' Shows a second analog clock covering the primary screen, copying its caption, tick style,
''' colors, number and hand styles from the clock on Main while forcing the standard face and no
''' date. The mouse pointer is hidden on load and shown again when the mouse moves over the form or
''' it closes. A double-click on the clock closes the form, and a timer keeps the caption in step
''' with Main's clock.
''' </summary>
Public Class AnalogClockFullScreen

    Private Sub AnalogClockFullScreen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor.Show()
    End Sub

    Private Sub AnalogClockFullScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnalogClock1.Size = Me.Size
        AnalogClock1.Enabled = True
        AnalogClock1.Caption = Main.AnalogClock1.Caption
        AnalogClock1.TickStyle = Main.AnalogClock1.TickStyle
        AnalogClock1.OuterColor = Main.AnalogClock1.OuterColor
        AnalogClock1.InnerColor = Main.AnalogClock1.InnerColor
        ' Unlike the other settings, the face style and date display are fixed here rather than
        ' taken from Main.
        AnalogClock1.ClockStyle = AnalogClock.ClockStyles.Standard
        AnalogClock1.NumberStyle = Main.AnalogClock1.NumberStyle
        AnalogClock1.HandStyle = Main.AnalogClock1.HandStyle
        AnalogClock1.DateStyle = AnalogClock.DateStyles.None
        Me.Location = New Point(0, 0)
        Me.Size = New Point(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
        ' Bounds replaces the location and size set just above, so the form spans the whole
        ' primary screen, taskbar included.
        Me.Bounds = Screen.PrimaryScreen.Bounds
        Cursor.Hide()
    End Sub

    Private Sub AnalogClock1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnalogClock1.DoubleClick
        Me.Close()
    End Sub

    Private Sub AnalogClockFullScreen_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Cursor.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The caption is copied on every tick, so a change made on Main appears here within one
        ' timer interval.
        AnalogClock1.Caption = Main.AnalogClock1.Caption
    End Sub


End Class
