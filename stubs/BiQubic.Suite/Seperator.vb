' Stand-in for the BiQubic Suite Seperator control: only the members the forms use.

Namespace Controls
''' <summary>
''' An etched horizontal line across the control, with TextString at its left where it is set.
''' </summary>
Public Class Seperator
    Inherits Control

    Public Enum StyleFlag
        Style1
    End Enum

    Public Enum AlignmentFlag
        Left
    End Enum

    Public Property SeperatorStyle As StyleFlag = StyleFlag.Style1
    Public Property Alignment As AlignmentFlag = AlignmentFlag.Left
    Public Property TextString As String

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim start As Integer = 0
        If Not String.IsNullOrEmpty(TextString) Then
            TextRenderer.DrawText(e.Graphics, TextString, Font, New Point(0, 0), ForeColor)
            start = TextRenderer.MeasureText(TextString, Font).Width
        End If
        ' The dark line lies just under the middle, the light one under it.
        Dim y As Integer = Height \ 2 + 1
        e.Graphics.DrawLine(SystemPens.ControlDark, start, y, Width, y)
        e.Graphics.DrawLine(SystemPens.ControlLightLight, start, y + 1, Width, y + 1)
        MyBase.OnPaint(e)
    End Sub
End Class
End Namespace
