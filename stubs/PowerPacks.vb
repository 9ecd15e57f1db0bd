' Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs), which can't be had here.
' Only the members Form3's designer uses: a ShapeContainer control that draws its LineShapes.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes
                e.Graphics.DrawLine(SystemPens.ControlText, line.X1, line.Y1, line.X2, line.Y2)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
    End Class

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

End Namespace
