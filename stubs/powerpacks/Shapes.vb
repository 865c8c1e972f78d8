' Stand-in for the Visual Basic PowerPacks (not on this machine): the members that the
' designers use. ShapeContainer is a transparent control that draws its line shapes.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = Color.Black
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Public Sub New()
            Dock = DockStyle.Fill
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            For Each line In Shapes.OfType(Of LineShape)()
                Using pen As New Pen(line.BorderColor)
                    e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                End Using
            Next
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
