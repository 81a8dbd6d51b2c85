''' <summary>
''' A label drawn as a rounded button: a box with rounded corners (Rounding) filled with
''' ColorFill's colours at its Positions along GradientMode, a Bend-wide BorderColor border when
''' ShowBorder, and its text over a ShadowColor shadow. With Glow the box lights up in GlowColor
''' while the mouse is over it; it takes AccentColor while it is pressed.
''' </summary>
Public Class CuteButton
    Inherits Label

    Public Enum BlendTypes
        Linear
    End Enum

    Private hovering As Boolean
    Private pressed As Boolean

    Public Property ShowBorder As Boolean
    Public Property BorderColor As Color = Color.White
    Public Property Bend As Single = 1.0!
    Public Property BlendType As BlendTypes = BlendTypes.Linear
    Public Property GradientMode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
    Public Property ColorFill As Blend = New Blend()
    ''' <summary>How far the text's shadow reaches, in quarter pixels down and to the right.</summary>
    Public Property ShadowDepth As Integer
    Public Property ShadowColor As Color = Color.White
    Public Property Glow As Boolean
    Public Property GlowColor As Color = Color.White
    Public Property Rounding As Integer
    Public Property AccentColor As Color = Color.White

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim box As New Rectangle(0, 0, Width - 1, Height - 1)
        Dim corner As Integer = Math.Max(1, Math.Min(Rounding, Math.Min(box.Width, box.Height)))
        Using outline As New Drawing2D.GraphicsPath()
            outline.AddArc(box.Left, box.Top, corner, corner, 180, 90)
            outline.AddArc(box.Right - corner, box.Top, corner, corner, 270, 90)
            outline.AddArc(box.Right - corner, box.Bottom - corner, corner, corner, 0, 90)
            outline.AddArc(box.Left, box.Bottom - corner, corner, corner, 90, 90)
            outline.CloseFigure()
            Using fill As New Drawing2D.LinearGradientBrush(box, Color.Black, Color.Black, GradientMode)
                fill.InterpolationColors = New Drawing2D.ColorBlend() With {.Colors = ColorFill.Colors, .Positions = ColorFill.Positions}
                e.Graphics.FillPath(fill, outline)
            End Using
            If pressed OrElse (Glow AndAlso hovering) Then
                Using light As New SolidBrush(Color.FromArgb(96, If(pressed, AccentColor, GlowColor)))
                    e.Graphics.FillPath(light, outline)
                End Using
            End If
            If ShowBorder Then
                Using border As New Pen(BorderColor, Bend)
                    e.Graphics.DrawPath(border, outline)
                End Using
            End If
        End Using
        ' ContentAlignment holds one bit a cell: left, centre and right columns, then three rows.
        Dim align As Integer = TextAlign
        Dim format As New StringFormat() With {
            .Alignment = If((align And &H111) <> 0, StringAlignment.Near, If((align And &H222) <> 0, StringAlignment.Center, StringAlignment.Far)),
            .LineAlignment = If(align < &H10, StringAlignment.Near, If(align < &H100, StringAlignment.Center, StringAlignment.Far))}
        Dim shadowBox As RectangleF = box
        shadowBox.Offset(ShadowDepth / 4.0!, ShadowDepth / 4.0!)
        Using shadow As New SolidBrush(ShadowColor), text As New SolidBrush(ForeColor)
            e.Graphics.DrawString(Me.Text, Font, shadow, shadowBox, format)
            e.Graphics.DrawString(Me.Text, Font, text, box, format)
        End Using
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        hovering = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        hovering = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        pressed = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        pressed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub
End Class

''' <summary>The colours of a CuteButton's fill and where each stands, from 0 to 1.</summary>
Public Class Blend
    Public Property Colors As Color() = {Color.White, Color.White}
    Public Property Positions As Single() = {0.0!, 1.0!}
End Class
