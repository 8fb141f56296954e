Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label above a swatch of the selected colour and a button that opens a colour dialog.
    ''' </summary>
    Public Class ColorSelect
        Inherits UserControl

        ''' <summary>
        ''' AutoSize label at the control's top-left corner; the swatch and button start at y 17 and
        ''' 16 so they sit below it.
        ''' </summary>
        Private ReadOnly Caption As New Label With {.AutoSize = True}
        ''' <summary>
        ''' Shows the colour only through SelectedColor's setter, so until a colour other than Empty
        ''' is set it keeps the panel's own background.
        ''' </summary>
        Private ReadOnly Swatch As New Panel With {.BorderStyle = BorderStyle.FixedSingle, .Bounds = New Rectangle(0, 17, 21, 21)}
        ''' <summary>
        ''' Placed at x 25, four pixels right of the 21-pixel swatch.
        ''' </summary>
        Private WithEvents ChangeButton As New Button With {.Bounds = New Rectangle(25, 16, 60, 23)}
        Private m_SelectedColor As Color = Color.Empty

        ''' <summary>
        ''' Raised when SelectedColor changes, by the user or by code.
        ''' </summary>
        Public Event SelectedColorChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Swatch)
            Controls.Add(ChangeButton)
        End Sub

        Public Property ColorLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return ChangeButton.Text
            End Get
            Set(ByVal value As String)
                ChangeButton.Text = value
            End Set
        End Property

        Public Property SelectedColor As Color
            Get
                Return m_SelectedColor
            End Get
            Set(ByVal value As Color)
                ' Equal values return early, so setting the current colour again neither touches
                ' the swatch nor raises SelectedColorChanged.
                If value = m_SelectedColor Then Exit Property
                m_SelectedColor = value
                Swatch.BackColor = value
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ChangeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeButton.Click
            ' The dialog opens on the current colour with its custom-colour part shown; Cancel
            ' changes nothing, and OK goes through SelectedColor so the swatch and event follow.
            Using Dialog As New ColorDialog With {.Color = m_SelectedColor, .FullOpen = True}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then SelectedColor = Dialog.Color
            End Using
        End Sub

    End Class

End Namespace
