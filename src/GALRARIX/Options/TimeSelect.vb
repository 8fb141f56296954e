Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label and up to three number boxes for hours, minutes and seconds. A part whose maximum
    ''' is 0 is not shown, and Time always stays within the maxima.
    ''' </summary>
    Public Class TimeSelect
        Inherits UserControl

        Private Shared ReadOnly PartSeconds() As Integer = {3600, 60, 1}
        Private ReadOnly Caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly Parts() As NumericUpDown = {New NumericUpDown, New NumericUpDown, New NumericUpDown}
        Private m_Time As TimeSpan
        Private Setting As Boolean

        ''' <summary>
        ''' Raised when Time really changes, by the user or by code.
        ''' </summary>
        Public Event TimeChanged(ByRef sender As TimeSelect, ByVal NewTime As TimeSpan)

        Public Sub New()
            Controls.Add(Caption)
            For Each Part As NumericUpDown In Parts
                Part.ForeColor = SystemColors.WindowText
                Part.Width = 40
                Controls.Add(Part)
                AddHandler Part.ValueChanged, AddressOf Part_ValueChanged
                AddHandler Part.TextChanged, AddressOf Part_ValueChanged
            Next
            Caption.Width = 100
            MaxHours = 23
            MaxMinutes = 59
            MaxSeconds = 59
        End Sub

        Public Property TimeLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property LabelFont As Font
            Get
                Return Caption.Font
            End Get
            Set(ByVal value As Font)
                Caption.Font = value
            End Set
        End Property

        Public Property TimeFont As Font
            Get
                Return Parts(0).Font
            End Get
            Set(ByVal value As Font)
                For Each Part As NumericUpDown In Parts
                    Part.Font = value
                Next
                Arrange()
            End Set
        End Property

        Public Property LabelWidth As Long
            Get
                Return Caption.Width
            End Get
            Set(ByVal value As Long)
                Caption.Width = value
                Arrange()
            End Set
        End Property

        Public Property BoxWidthHours As Long
            Get
                Return Parts(0).Width
            End Get
            Set(ByVal value As Long)
                Parts(0).Width = value
                Arrange()
            End Set
        End Property

        Public Property BoxWidthMinutes As Long
            Get
                Return Parts(1).Width
            End Get
            Set(ByVal value As Long)
                Parts(1).Width = value
                Arrange()
            End Set
        End Property

        Public Property BoxWidthSeconds As Long
            Get
                Return Parts(2).Width
            End Get
            Set(ByVal value As Long)
                Parts(2).Width = value
                Arrange()
            End Set
        End Property

        Public Property MaxHours As Long
            Get
                Return Parts(0).Maximum
            End Get
            Set(ByVal value As Long)
                Parts(0).Maximum = value
                Arrange()
            End Set
        End Property

        Public Property MaxMinutes As Long
            Get
                Return Parts(1).Maximum
            End Get
            Set(ByVal value As Long)
                Parts(1).Maximum = value
                Arrange()
            End Set
        End Property

        Public Property MaxSeconds As Long
            Get
                Return Parts(2).Maximum
            End Get
            Set(ByVal value As Long)
                Parts(2).Maximum = value
                Arrange()
            End Set
        End Property

        ''' <summary>
        ''' The time shown. A time beyond the maxima becomes the largest one the boxes can show
        ''' (maxima 0/19/59 turn 25:00 into 19:59); a hidden hours box leaves the hours to the
        ''' minutes (1:30:00 shows as 90:00).
        ''' </summary>
        Public Property Time As TimeSpan
            Get
                Return m_Time
            End Get
            Set(ByVal value As TimeSpan)
                Dim Rest As Long = value.Ticks \ TimeSpan.TicksPerSecond
                Setting = True
                For i As Integer = 0 To 2
                    Parts(i).Value = Math.Min(Rest \ PartSeconds(i), Parts(i).Maximum)
                    Rest -= Parts(i).Value * PartSeconds(i)
                Next
                Setting = False
                Part_ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Arrange()
            Dim x As Integer = Caption.Width
            For Each Part As NumericUpDown In Parts
                Part.Visible = Part.Maximum > 0
                Part.Left = x
                If Part.Maximum > 0 Then x += Part.Width + 5
            Next
            Caption.Height = Parts(0).Height
        End Sub

        ''' <summary>
        ''' The number that a box shows, typed or spun, within its maximum; an empty box counts as
        ''' 0. Value is not read: Mono's box takes a typed number into it only when it loses the
        ''' focus, and reading it while the box is empty puts the old number back.
        ''' </summary>
        Private Shared Function Shown(ByVal Part As NumericUpDown) As Decimal
            Dim Typed As Decimal
            Decimal.TryParse(Part.Text, Typed)
            Return Math.Max(Part.Minimum, Math.Min(Part.Maximum, Typed))
        End Function

        Private Sub Part_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Setting Then Exit Sub
            Dim NewTime As New TimeSpan(Shown(Parts(0)), Shown(Parts(1)), Shown(Parts(2)))
            If NewTime = m_Time Then Exit Sub
            m_Time = NewTime
            RaiseEvent TimeChanged(Me, NewTime)
        End Sub

    End Class

End Namespace
