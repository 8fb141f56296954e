Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label above a drop-down list of the digit types, Segments and Font.
    ''' </summary>
    Public Class DigitTypeSelect
        Inherits UserControl

        Private ReadOnly Caption As New Label With {.AutoSize = True}
        Private WithEvents Box As New ComboBox With {.Top = 16, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private Setting As Boolean

        ''' <summary>
        ''' Raised when the user picks a digit type; setting DigitTypeSetting does not raise it.
        ''' </summary>
        Public Event DigitTypeChanged(ByRef sender As DigitTypeSelect, ByVal NewSetting As GALRARIX.LED.LEDTypeEnum)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Box)
            ' The items in the enum's order, so an item's index is its value.
            Box.Items.AddRange([Enum].GetNames(GetType(GALRARIX.LED.LEDTypeEnum)))
            Box.SelectedIndex = 0
        End Sub

        Public Property DigitTypeLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property DigitTypeSetting As GALRARIX.LED.LEDTypeEnum
            Get
                Return Box.SelectedIndex
            End Get
            Set(ByVal value As GALRARIX.LED.LEDTypeEnum)
                Setting = True
                Box.SelectedIndex = value
                Setting = False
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

        ''' <summary>
        ''' The height of a digit, for the owner's use; the control itself does not draw digits.
        ''' </summary>
        Public Property DigitSize As Long

        ''' <summary>
        ''' A choice by mouse or keyboard; Mono raises SelectionChangeCommitted for the mouse only.
        ''' </summary>
        Private Sub Box_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Box.SelectedIndexChanged
            If Not Setting Then RaiseEvent DigitTypeChanged(Me, DigitTypeSetting)
        End Sub

    End Class

End Namespace
