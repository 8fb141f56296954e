Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label and a box showing a key. Clicking the box colours it BackColorActive, and the next
    ''' key pressed becomes KeyCode.
    ''' </summary>
    Public Class KeySelect
        Inherits UserControl

        ''' <summary>
        ''' A read-only box that, while Active, takes every key, also Tab, arrows and Enter.
        ''' </summary>
        Private Class KeyBox
            Inherits TextBox

            ''' <summary>
            ''' Set only through SetActive: it is True from a click on the box until a key is taken
            ''' or the box loses the focus.
            ''' </summary>
            Public Active As Boolean

            ''' <summary>
            ''' While Active, every key counts as an input key, so Tab, arrows and Enter reach
            ''' KeyDown instead of moving the focus or pressing a button. Otherwise the TextBox's
            ''' usual rule holds.
            ''' </summary>
            Protected Overrides Function IsInputKey(ByVal KeyData As Keys) As Boolean
                Return Active OrElse MyBase.IsInputKey(KeyData)
            End Function
        End Class

        Private ReadOnly Caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly Box As New KeyBox With {.ReadOnly = True, .BackColor = SystemColors.Window}
        ''' <summary>
        ''' Starts at None, so the box first shows "None", and the first KeyCode set to any other
        ''' key raises KeyCodeChanged.
        ''' </summary>
        Private m_KeyCode As Keys = Keys.None

        ''' <summary>
        ''' Raised when KeyCode changes, by the user or by code.
        ''' </summary>
        Public Event KeyCodeChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Box)
            ' Matching heights lets the caption's MiddleLeft text line up with the box's text.
            Caption.Height = Box.Height
            LabelWidth = 100
            BoxWidth = 100
            Box.Text = m_KeyCode.ToString()
            AddHandler Box.Click, AddressOf Box_Click
            AddHandler Box.KeyDown, AddressOf Box_KeyDown
            ' Leaving the box without pressing a key ends the active state, so KeyCode keeps its
            ' old value.
            AddHandler Box.Leave, Sub() SetActive(False)
        End Sub

        Public Property KeyLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property KeyName As String

        Public Property KeyCode As Keys
            Get
                Return m_KeyCode
            End Get
            Set(ByVal value As Keys)
                ' Setting the key it already has does nothing. Only real changes reach
                ' KeyCodeChanged handlers.
                If value = m_KeyCode Then Exit Property
                m_KeyCode = value
                ' The box shows the enum name, e.g. Keys.F5 shows as "F5".
                Box.Text = value.ToString()
                RaiseEvent KeyCodeChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColorActive As Color = Color.Yellow

        Public Property LabelWidth As Long
            Get
                Return Caption.Width
            End Get
            Set(ByVal value As Long)
                Caption.Width = value
                ' The box starts where the caption ends; the constructor's 100 puts it at x = 100.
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

        Private Sub SetActive(ByVal Active As Boolean)
            Box.Active = Active
            ' BackColorActive is read at each activation, so a new colour shows from the next
            ' click.
            Box.BackColor = If(Active, BackColorActive, SystemColors.Window)
        End Sub

        Private Sub Box_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Focus first, so that the following key presses arrive at this box's KeyDown.
            Box.Focus()
            SetActive(True)
        End Sub

        Private Sub Box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If Not Box.Active Then Exit Sub
            ' The key is used up here and gives no KeyPress to the box.
            e.SuppressKeyPress = True
            ' Deactivated before KeyCode is set, so KeyCodeChanged handlers find the box back in
            ' its normal colour and state. Any key is taken, a lone modifier such as Shift
            ' included.
            SetActive(False)
            KeyCode = e.KeyCode
        End Sub

    End Class

End Namespace
