' Stand-in for Microsoft.VisualBasic.PowerPacks, which is not on this machine: only the line shapes
' that Display's designer uses, drawn by their container.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Friend MustInherit Class Shape
        Public Property Name() As String
    End Class

    Friend Class LineShape
        Inherits Shape
        Public Property X1() As Integer
        Public Property Y1() As Integer
        Public Property X2() As Integer
        Public Property Y2() As Integer
        Public Property BorderStyle() As DashStyle
    End Class

    Friend Class ShapeContainer
        Inherits Control

        Public ReadOnly Shapes As New List(Of Shape)

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        ''' <summary>
        ''' The lines follow the form when it is scaled to its font.
        ''' </summary>
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each Line As LineShape In Shapes.OfType(Of LineShape)()
                Line.X1 = CInt(Line.X1 * factor.Width)
                Line.X2 = CInt(Line.X2 * factor.Width)
                Line.Y1 = CInt(Line.Y1 * factor.Height)
                Line.Y2 = CInt(Line.Y2 * factor.Height)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each Line As LineShape In Shapes.OfType(Of LineShape)()
                Using LinePen As New Pen(ForeColor) With {.DashStyle = Line.BorderStyle}
                    e.Graphics.DrawLine(LinePen, Line.X1, Line.Y1, Line.X2, Line.Y2)
                End Using
            Next
        End Sub
    End Class
End Namespace
