' Stand-in for the BiQubic Suite GradientPanel control: only the members the forms use.

Namespace Controls
''' <summary>
''' A panel that paints a three-colour gradient behind its child controls, an image, a title with a
''' body under it, a free text, and optional etched lines along its top and bottom.
''' </summary>
Public Class GradientPanel
    Inherits Panel

    Public Enum GradientStyle
        Panel2
    End Enum

    Public Property LeftColor As Color = SystemColors.Control
    Public Property MiddleColor As Color = SystemColors.Control
    Public Property RightColor As Color = SystemColors.Control
    Public Property GradientDirection As LinearGradientMode = LinearGradientMode.Horizontal
    Public Property PanelStyle As GradientStyle = GradientStyle.Panel2
    Public Property BorderColor As Color = Color.Black
    Public Property BorderHighlight As Color = SystemColors.ControlDark
    Public Property BorderLowlight As Color = SystemColors.ControlLightLight
    Public Property DisplayTopBorder As Boolean
    Public Property DisplayBottomBorder As Boolean
    Public Property Image As Image
    Public Property ImageOffsetX As Integer
    Public Property ImageOffsetY As Integer
    Public Property Title As String = ""
    Public Property TitleFont As Font = SystemFonts.CaptionFont
    Public Property Body As String = ""
    Public Property TitleBodyOffsetX As Integer
    Public Property TitleBodyOffsetY As Integer
    Public Property BodyOffsetY As Integer
    Public Property TextString As String = ""
    Public Property HorizontalAlignment As StringAlignment = StringAlignment.Center
    Public Property VerticalAlignment As StringAlignment = StringAlignment.Center
    Public Property TextColor As Color = Color.Black
    Public Property Text3D As Boolean
    Public Property TextRenderingHint As Drawing.Text.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault

    ''' <summary>
    ''' The gradient is the background, so transparent child controls show it behind them.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If Width = 0 OrElse Height = 0 Then Exit Sub
        Using brush As New LinearGradientBrush(ClientRectangle, LeftColor, RightColor, GradientDirection)
            Dim blend As New ColorBlend(3)
            blend.Colors = New Color() {LeftColor, MiddleColor, RightColor}
            blend.Positions = New Single() {0.0F, 0.5F, 1.0F}
            brush.InterpolationColors = blend
            e.Graphics.FillRectangle(brush, ClientRectangle)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.TextRenderingHint = TextRenderingHint
        If Image IsNot Nothing Then g.DrawImage(Image, ImageOffsetX, ImageOffsetY, Image.Width, Image.Height)

        Dim titleHeight As Single = 0
        If Title <> "" Then
            DrawText(g, Title, TitleFont, New RectangleF(TitleBodyOffsetX, TitleBodyOffsetY, Width - TitleBodyOffsetX, TitleFont.Height), Nothing)
            titleHeight = TitleFont.Height
        End If
        If Body <> "" Then
            Dim top As Single = TitleBodyOffsetY + titleHeight + BodyOffsetY
            DrawText(g, Body, Font, New RectangleF(TitleBodyOffsetX, top, Width - TitleBodyOffsetX - 4, Height - top), Nothing)
        End If
        If TextString <> "" Then
            Using format As New StringFormat()
                format.Alignment = HorizontalAlignment
                format.LineAlignment = VerticalAlignment
                DrawText(g, TextString, Font, ClientRectangle, format)
            End Using
        End If

        If DisplayTopBorder Then DrawEtchedLine(g, 0)
        If DisplayBottomBorder Then DrawEtchedLine(g, Height - 2)
        MyBase.OnPaint(e)
    End Sub

    ''' <summary>
    ''' Text3D draws a light shadow one pixel down and right before the text itself.
    ''' </summary>
    Private Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal area As RectangleF, ByVal format As StringFormat)
        If Text3D Then
            Dim shadow As RectangleF = area
            shadow.Offset(1, 1)
            Using brush As New SolidBrush(SystemColors.ControlLightLight)
                g.DrawString(text, font, brush, shadow, format)
            End Using
        End If
        Using brush As New SolidBrush(TextColor)
            g.DrawString(text, font, brush, area, format)
        End Using
    End Sub

    Private Sub DrawEtchedLine(ByVal g As Graphics, ByVal y As Integer)
        Using high As New Pen(BorderHighlight), low As New Pen(BorderLowlight)
            g.DrawLine(high, 0, y, Width, y)
            g.DrawLine(low, 0, y + 1, Width, y + 1)
        End Using
    End Sub
End Class
End Namespace
