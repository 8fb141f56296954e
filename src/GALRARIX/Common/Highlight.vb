Namespace Global.GALRARIX.Common
    ''' <summary>
    ''' A frame of BackColor round the selected element: this control takes the element's bounds
    ''' grown by the frame width and lies just behind the element, which covers the middle.
    ''' </summary>
    Public Class Highlight
        Inherits Control

        Private m_Element As Control
        Private m_Hide As Boolean
        Private m_Thickness As Long
        Private m_Proportion As Single = 1

        Public Sub New()
            Visible = False
        End Sub

        ''' <summary>
        ''' True hides the frame but keeps the selection.
        ''' </summary>
        Public Property HideHighlight As Boolean
            Get
                Return m_Hide
            End Get
            Set(ByVal Value As Boolean)
                m_Hide = Value
                Draw()
            End Set
        End Property

        ''' <summary>
        ''' The frame width before ThicknessProportion; 0 shows no frame.
        ''' </summary>
        Public Property Thickness As Long
            Get
                Return m_Thickness
            End Get
            Set(ByVal Value As Long)
                m_Thickness = Value
                Draw()
            End Set
        End Property

        ''' <summary>
        ''' Multiplies Thickness, so the frame can grow and shrink with the form.
        ''' </summary>
        Public Property ThicknessProportion As Single
            Get
                Return m_Proportion
            End Get
            Set(ByVal Value As Single)
                m_Proportion = Value
                Draw()
            End Set
        End Property

        ''' <summary>
        ''' The selected element, or Nothing.
        ''' </summary>
        Public ReadOnly Property SelectedControl As Control
            Get
                Return m_Element
            End Get
        End Property

        ''' <summary>
        ''' Selects Element and frames it. Element Nothing keeps the selection and draws the frame
        ''' again where the element is now; SelectNone True selects nothing.
        ''' </summary>
        Public Sub SelectedElement(ByVal Element As Control, Optional ByVal SelectNone As Boolean = False)
            If SelectNone Then
                m_Element = Nothing
            ElseIf Element IsNot Nothing Then
                m_Element = Element
            End If
            Draw()
        End Sub

        Public Sub SelectNothing()
            SelectedElement(Nothing, True)
        End Sub

        Private Sub Draw()
            Dim Width As Integer = CInt(m_Thickness * m_Proportion)
            If m_Element Is Nothing OrElse m_Hide OrElse Width <= 0 Then
                Visible = False
                Exit Sub
            End If
            Bounds = Rectangle.Inflate(m_Element.Bounds, Width, Width)
            Visible = True
            BringToFront()
            m_Element.BringToFront()
        End Sub

    End Class
End Namespace
