' Stand-in for the Visual Basic PowerPacks line shape, which cannot be had here: only the members
' that Dialog2's designer uses. The container draws each of its lines when it paints.
Namespace Microsoft.VisualBasic.PowerPacks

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

Public Class ShapeContainer
    Inherits System.Windows.Forms.Control

    Public ReadOnly Property Shapes As New System.Collections.Generic.List(Of Shape)

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Using stift As New System.Drawing.Pen(ForeColor)
            For Each form As Shape In Shapes
                Dim linie As LineShape = TryCast(form, LineShape)
                If linie IsNot Nothing Then e.Graphics.DrawLine(stift, linie.X1, linie.Y1, linie.X2, linie.Y2)
            Next
        End Using
    End Sub
End Class

End Namespace
