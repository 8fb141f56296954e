Namespace Global.GALRARIX.Common
    Public Class CommonFunctions

        ''' <summary>
        ''' Scales the location and size of every shape in the container as Control.ScaleControl
        ''' scales a control: only the parts named in Specified, each rounded.
        ''' </summary>
        Public Shared Sub ScaleShapes(ByVal Container As Global.Microsoft.VisualBasic.PowerPacks.ShapeContainer, ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
            For Each Item As Global.Microsoft.VisualBasic.PowerPacks.Shape In Container.Shapes
                Dim Place As Point = Item.Location
                Dim Extent As Size = Item.Size
                If (Specified And BoundsSpecified.X) <> 0 Then Place.X = CInt(Place.X * Factor.Width)
                If (Specified And BoundsSpecified.Y) <> 0 Then Place.Y = CInt(Place.Y * Factor.Height)
                If (Specified And BoundsSpecified.Width) <> 0 Then Extent.Width = CInt(Extent.Width * Factor.Width)
                If (Specified And BoundsSpecified.Height) <> 0 Then Extent.Height = CInt(Extent.Height * Factor.Height)
                Item.Location = Place
                Item.Size = Extent
            Next
        End Sub

    End Class
End Namespace
