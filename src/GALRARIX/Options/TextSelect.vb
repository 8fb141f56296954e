Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label and a text box. Text is the box's text, and a change in the box raises TextChanged.
    ''' </summary>
    Public Class TextSelect
        Inherits UserControl

        Private ReadOnly Caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly Box As New TextBox

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Box)
            Caption.Height = Box.Height
            LabelWidth = 100
            BoxWidth = 100
            AddHandler Box.TextChanged, Sub() OnTextChanged(EventArgs.Empty)
        End Sub

        Public Property TextLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        ''' <summary>
        ''' The box's text. Setting the same text again (Nothing counts as "") raises no TextChanged.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(ByVal value As String)
                If value <> Box.Text Then Box.Text = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return Box.MaxLength
            End Get
            Set(ByVal value As Integer)
                Box.MaxLength = value
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return Caption.Width
            End Get
            Set(ByVal value As Long)
                Caption.Width = value
                Box.Left = value
            End Set
        End Property

        Public Property BoxWidth As Long
            Get
                Return Box.Width
            End Get
            Set(ByVal value As Long)
                Box.Width = value
            End Set
        End Property

    End Class

End Namespace
