' Stand-in for Visual Basic PowerPacks' shapes: a container control that draws its lines and rectangles.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Enum BackStyle
        Transparent
        Opaque
    End Enum

    Public MustInherit Class Shape
        Public Name As String
        Public Event Click As EventHandler
        Friend MustOverride Sub Draw(g As Graphics)
        Friend MustOverride Function Hit(p As Point) As Boolean
        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public X1, Y1, X2, Y2 As Integer
        Friend Overrides Sub Draw(g As Graphics)
            ' Lines are always one pixel wide in the window-text colour here, whereas a PowerPacks
            ' LineShape draws with its BorderColor and BorderWidth.
            g.DrawLine(SystemPens.WindowText, X1, Y1, X2, Y2)
        End Sub
        Friend Overrides Function Hit(p As Point) As Boolean
            Dim dx = X2 - X1, dy = Y2 - Y1, l = dx * dx + dy * dy
            Dim t = If(l = 0, 0, Math.Max(0, Math.Min(1, ((p.X - X1) * dx + (p.Y - Y1) * dy) / l)))
            Return (p.X - X1 - t * dx) ^ 2 + (p.Y - Y1 - t * dy) ^ 2 <= 9
        End Function
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Location As Point, Size As Size, BackColor As Color, BackStyle As BackStyle
        Public BorderColor As Color = SystemColors.WindowText, BorderWidth As Integer = 1, CornerRadius As Integer
        Friend Overrides Sub Draw(g As Graphics)
            Dim r As New Rectangle(Location, Size), d = CornerRadius * 2
            Using p As New Drawing2D.GraphicsPath, b As New SolidBrush(BackColor), pen As New Pen(BorderColor, BorderWidth)
                If d > 0 Then
                    p.AddArc(r.X, r.Y, d, d, 180, 90) : p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90) : p.AddArc(r.X, r.Bottom - d, d, d, 90, 90) : p.CloseFigure()
                Else
                    p.AddRectangle(r)
                End If
                If BackStyle = PowerPacks.BackStyle.Opaque Then g.FillPath(b, p)
                g.DrawPath(pen, p)
            End Using
        End Sub
        Friend Overrides Function Hit(p As Point) As Boolean
            Return New Rectangle(Location, Size).Contains(p)
        End Function
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Shapes As New List(Of Shape)
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            SendToBack()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each s In Shapes.Where(Function(x) x.Hit(e.Location)).ToList()
                s.RaiseClick(e)
            Next
        End Sub
    End Class
End Namespace
