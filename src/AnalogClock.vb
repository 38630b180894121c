''' <summary>
''' Analog clock drawn with GDI+: face, rim, ticks, numbers, hands, a caption on the face and,
''' with DateStyle Full, the date. While Enabled it is redrawn every second.
''' </summary>
Public Class AnalogClock
    Inherits System.Windows.Forms.Control

    Public Enum ClockStyles
        Standard
    End Enum

    Public Enum DateStyles
        None
        Full
    End Enum

    ''' <summary>
    ''' The registry keeps the style as a number; its default 1 is Uniform.
    ''' </summary>
    Public Enum HandStyles
        Line = 0
        Uniform = 1
    End Enum

    ''' <summary>
    ''' The registry keeps the style as a number; its default 1 is Quadric (3, 6, 9 and 12).
    ''' </summary>
    Public Enum NumberStyles
        None = 0
        Quadric = 1
        All = 2
    End Enum

    Public Enum TickStyles
        All
    End Enum

    ''' <summary>
    ''' Created running with a one-second interval; each tick only invalidates the control, so
    ''' OnPaint redraws it from the current time, and OnEnabledChanged keeps the timer in step with
    ''' Enabled.
    ''' </summary>
    Private WithEvents tmrUra As New System.Windows.Forms.Timer With {.Interval = 1000, .Enabled = True}

    Public Property Caption As String = ""
    Public Property ClockStyle As ClockStyles
    Public Property DateStyle As DateStyles
    Public Property HandStyle As HandStyles = HandStyles.Uniform
    Public Property NumberStyle As NumberStyles = NumberStyles.Quadric
    Public Property TickStyle As TickStyles
    Public Property InnerColor As Color = Color.White
    Public Property OuterColor As Color = Color.Gray
    Public Property HandColor As Color = Color.Black
    Public Property SecondHandColor As Color = Color.Red
    Public Property TickColor As Color = Color.Black
    ''' <summary>
    ''' Left Empty, the numbers, caption and date are drawn in ForeColor instead.
    ''' </summary>
    Public Property TextColor As Color = Color.Empty

    Public Sub New()
        ' Double buffering stops the once-a-second repaint from flickering, and ResizeRedraw
        ' repaints everything on resize because every size is derived from the control's size.
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        tmrUra.Enabled = Enabled
        MyBase.OnEnabledChanged(e)
    End Sub

    Private Sub tmrUra_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUra.Tick
        Invalidate()
    End Sub

    ''' <summary>
    ''' The point at the given angle (radians clockwise from 12) and distance from the centre.
    ''' </summary>
    Private Function tocka(ByVal kot As Double, ByVal razdalja As Single) As PointF
        ' Sine gives x and negative cosine gives y because screen y grows downward: angle 0 with
        ' distance 50 gives (0, -50), straight up, and π/2 gives (50, 0), toward 3 o'clock.
        Return New PointF(CSng(Math.Sin(kot) * razdalja), CSng(-Math.Cos(kot) * razdalja))
    End Function

    Private Sub kazalec(ByVal g As Graphics, ByVal barva As Color, ByVal kot As Double, ByVal dolzina As Single, ByVal sirina As Single)
        ' Line style ignores the caller's width and draws one pixel thick; Uniform keeps it.
        If HandStyle = HandStyles.Line Then sirina = 1
        Using p As New Pen(barva, sirina)
            p.StartCap = Drawing2D.LineCap.Round
            p.EndCap = Drawing2D.LineCap.Round
            g.DrawLine(p, PointF.Empty, tocka(kot, dolzina))
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' The radius is half the smaller side less a 2-pixel margin, so 200 by 150 gives 73; below
        ' 10 nothing is drawn.
        Dim r As Single = Math.Min(Width, Height) / 2.0F - 2
        If r < 10 Then Return
        Dim ri As Single = r * 0.9F
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Moving the origin to the centre lets the centre-relative points from tocka be drawn
        ' directly.
        g.TranslateTransform(Width / 2.0F, Height / 2.0F)
        Using b As New SolidBrush(OuterColor)
            g.FillEllipse(b, -r, -r, 2 * r, 2 * r)
        End Using
        Using b As New SolidBrush(InnerColor)
            g.FillEllipse(b, -ri, -ri, 2 * ri, 2 * ri)
        End Using
        Using p As New Pen(TickColor)
            For t As Integer = 0 To 59
                ' Ticks are π/30 (6 degrees) apart; every fifth one is an hour mark and reaches
                ' further in, to 0.88 of the face radius instead of 0.95.
                g.DrawLine(p, tocka(t * Math.PI / 30, ri), tocka(t * Math.PI / 30, ri * If(t Mod 5 = 0, 0.88F, 0.95F)))
            Next
        End Using
        Dim oblika As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        Using f As New Font(Font.FontFamily, ri / 9), b As New SolidBrush(If(TextColor.IsEmpty, ForeColor, TextColor))
            For h As Integer = 1 To 12
                If NumberStyle = NumberStyles.All OrElse (NumberStyle = NumberStyles.Quadric AndAlso h Mod 3 = 0) Then
                    ' Hour h sits at h·π/6, so 3 lands at π/2, three quarters of the way out.
                    g.DrawString(h, f, b, tocka(h * Math.PI / 6, ri * 0.75F), oblika)
                End If
            Next
            ' Positive y is below the centre, so the caption goes under it and the date above it.
            g.DrawString(Caption, f, b, 0, ri * 0.4F, oblika)
            If DateStyle = DateStyles.Full Then g.DrawString(Today.ToLongDateString(), f, b, 0, -ri * 0.4F, oblika)
        End Using
        ' Now is read once so all three hands show the same instant.
        Dim zdaj As Date = Now
        ' The hour hand creeps with the minutes: 15:30 gives (3 + 0.5)·π/6, halfway between 3 and
        ' 4.
        kazalec(g, HandColor, (zdaj.Hour Mod 12 + zdaj.Minute / 60) * Math.PI / 6, ri * 0.5F, ri / 14)
        kazalec(g, HandColor, (zdaj.Minute + zdaj.Second / 60) * Math.PI / 30, ri * 0.78F, ri / 20)
        Using p As New Pen(SecondHandColor)
            g.DrawLine(p, PointF.Empty, tocka(zdaj.Second * Math.PI / 30, ri * 0.85F))
        End Using
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then tmrUra.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
