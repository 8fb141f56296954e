Namespace Global.GALRARIX.Common
    Public Class CommonFunctions

        ''' <summary>
        ''' Scales the location and size of every shape in the container by the factor, as Windows
        ''' Forms scales a form's child controls when the form scales. Specified names what of the
        ''' form itself is scaled; its children are scaled whole.
        ''' </summary>
        Public Shared Sub ScaleShapes(ByVal Container As Global.Microsoft.VisualBasic.PowerPacks.ShapeContainer, ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
            For Each Item As Global.Microsoft.VisualBasic.PowerPacks.Shape In Container.Shapes
                Item.Location = New Point(CInt(Item.Location.X * Factor.Width), CInt(Item.Location.Y * Factor.Height))
                Item.Size = New Size(CInt(Item.Size.Width * Factor.Width), CInt(Item.Size.Height * Factor.Height))
            Next
        End Sub

    End Class
End Namespace
