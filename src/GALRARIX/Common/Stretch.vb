Namespace Global.GALRARIX.Common
    ''' <summary>
    ''' Keeps a form's layout in proportion to its client size: RecordProps takes the layout as the
    ''' baseline, StretchProps scales that baseline to a new size.
    ''' </summary>
    Public Class Stretch

        Private m_Window As Form
        Private m_Container As Control
        Private m_Size As Size
        Private m_Bounds As New Dictionary(Of Control, Rectangle)
        Private m_FontSizes As New Dictionary(Of Control, Single)
        Private m_Shapes As New Dictionary(Of Global.Microsoft.VisualBasic.PowerPacks.Shape, Rectangle)

        ''' <summary>
        ''' Container is the control whose controls are stretched; Nothing means the form itself.
        ''' </summary>
        Public Sub New(ByVal Window As Form, ByVal Container As Control)
            m_Window = Window
            m_Container = If(Container, Window)
        End Sub

        ''' <summary>
        ''' Records the bounds and font size of every control, and the place and size of every
        ''' shape, against the form's current client size.
        ''' </summary>
        Public Sub RecordProps()
            m_Size = m_Window.ClientSize
            m_Bounds.Clear()
            m_FontSizes.Clear()
            m_Shapes.Clear()
            For Each Item As Control In m_Container.Controls
                m_Bounds(Item) = Item.Bounds
                m_FontSizes(Item) = Item.Font.Size
                If TypeOf Item Is Global.Microsoft.VisualBasic.PowerPacks.ShapeContainer Then
                    For Each Shape As Global.Microsoft.VisualBasic.PowerPacks.Shape In DirectCast(Item, Global.Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes
                        m_Shapes(Shape) = New Rectangle(Shape.Location, Shape.Size)
                    Next
                End If
            Next
        End Sub

        ''' <summary>
        ''' Sets everything recorded in proportion to NewSize (empty: the current client size):
        ''' x by the width ratio, y by the height ratio, fonts by the smaller one. A zero size, as
        ''' when minimized, changes nothing.
        ''' </summary>
        Public Sub StretchProps(ByVal NewSize As Size)
            If NewSize.IsEmpty Then NewSize = m_Window.ClientSize
            If NewSize.Width = 0 OrElse NewSize.Height = 0 Then Exit Sub

            Dim RatioX As Double = NewSize.Width / m_Size.Width
            Dim RatioY As Double = NewSize.Height / m_Size.Height
            For Each Item As Control In m_Bounds.Keys
                Item.Bounds = Scale(m_Bounds(Item), RatioX, RatioY)
                Item.Font = New Font(Item.Font.FontFamily, CSng(m_FontSizes(Item) * Math.Min(RatioX, RatioY)), Item.Font.Style, Item.Font.Unit)
            Next
            For Each Shape As Global.Microsoft.VisualBasic.PowerPacks.Shape In m_Shapes.Keys
                Dim Area As Rectangle = Scale(m_Shapes(Shape), RatioX, RatioY)
                Shape.Location = Area.Location
                Shape.Size = Area.Size
            Next
        End Sub

        Private Function Scale(ByVal Area As Rectangle, ByVal RatioX As Double, ByVal RatioY As Double) As Rectangle
            Return New Rectangle(CInt(Area.X * RatioX), CInt(Area.Y * RatioY), CInt(Area.Width * RatioX), CInt(Area.Height * RatioY))
        End Function

    End Class
End Namespace
