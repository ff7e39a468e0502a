''' <summary>
''' 下から上へ伸びる縦向きの ProgressBar。
''' </summary>
Public Class VerticalProgressBar
    Inherits ProgressBar

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Math.Max avoids division by zero when Maximum equals Minimum. For example, Height 100
        ' and Value 30 in a 0 to 100 range fill 30 px upward from y 70.
        Dim h As Integer = CInt(Height * (Value - Minimum) / Math.Max(1, Maximum - Minimum))
        e.Graphics.Clear(BackColor)
        Using b As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(b, 0, Height - h, Width, h)
        End Using
    End Sub
End Class
