Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label and a drop-down list of the clock directions, Up and Down.
    ''' </summary>
    Public Class ClockDirectionSelect
        Inherits UserControl

        Private ReadOnly Caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents Box As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private Setting As Boolean

        ''' <summary>
        ''' Raised when the user picks a direction; setting ClockDirectionSetting does not raise it.
        ''' </summary>
        Public Event ClockDirectionChanged(ByRef sender As ClockDirectionSelect, ByVal NewSetting As GALRARIX.Timing.TimeKeeper.CountDirectionEnum)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Box)
            ' The items in the enum's order, so an item's index is its value.
            Box.Items.AddRange([Enum].GetNames(GetType(GALRARIX.Timing.TimeKeeper.CountDirectionEnum)))
            Box.SelectedIndex = 0
            Caption.Height = Box.Height
            LabelWidth = 100
            BoxWidth = 70
        End Sub

        Public Property ClockDirectionLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property ClockDirectionSetting As GALRARIX.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return Box.SelectedIndex
            End Get
            Set(ByVal value As GALRARIX.Timing.TimeKeeper.CountDirectionEnum)
                Setting = True
                Box.SelectedIndex = value
                Setting = False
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

        ''' <summary>
        ''' A choice by mouse or keyboard; Mono raises SelectionChangeCommitted for the mouse only.
        ''' </summary>
        Private Sub Box_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Box.SelectedIndexChanged
            If Not Setting Then RaiseEvent ClockDirectionChanged(Me, ClockDirectionSetting)
        End Sub

    End Class

End Namespace
