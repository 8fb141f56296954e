Namespace Global.GALRARIX.LED

    ''' <summary>
    ''' An LED display for a time in parts separated by colons, such as minutes:seconds. The first
    ''' part has no leading zeros, the later parts always show all their places.
    ''' </summary>
    Public Class LEDTime
        Inherits LEDNumber

        Public Enum TextModeEnum
            ''' <summary>Text such as "9:23" is read as the parts.</summary>
            Interpreted
        End Enum

        Private m_SeparatorColor As Color = Color.White

        ''' <summary>Width in pixels of a colon's place.</summary>
        Public Property PaddingSeparator As Integer = 10

        ''' <summary>
        ''' The maximum of each part; its number of digits gives the part's places. {99, 99} is
        ''' minutes:seconds.
        ''' </summary>
        Public Property Parts As Long() = New Long() {99, 99}

        Public Property SeparatorColor As Color
            Get
                Return m_SeparatorColor
            End Get
            Set(ByVal value As Color)
                m_SeparatorColor = value
                Invalidate()
            End Set
        End Property

        Public Property ShowSeparators As Boolean = True

        ''' <summary>Interpreted is the only mode, so Text is always read as the parts.</summary>
        Public Property TextMode As TextModeEnum

        ''' <summary>
        ''' The minutes (first part) and seconds (second part) shown, zero for a blank display.
        ''' Setting it shows the whole minutes, capped at the first part's maximum, and the seconds;
        ''' a negative time shows 0:00.
        ''' </summary>
        Public Property Time As TimeSpan
            Get
                If Text = "" Then Return TimeSpan.Zero
                Dim Part() As String = Text.Split(":"c)
                Return New TimeSpan(0, CInt(Part(0)), CInt(Part(1)))
            End Get
            Set(ByVal value As TimeSpan)
                Text = value.Ticks \ TimeSpan.TicksPerMinute & ":" & value.Seconds
            End Set
        End Property

        ''' <summary>Keeps each part of Text within 0 and its maximum.</summary>
        Protected Overrides Function Normalize(ByVal Text As String) As String
            Dim Given() As String = Text.Split(":"c)
            Dim Shown(Parts.Length - 1) As String
            For i As Integer = 0 To Parts.Length - 1
                Dim Part As Long = Clamp(Val(Given(i)), Parts(i))
                Shown(i) = If(i = 0, CStr(Part), Part.ToString(New String("0"c, CStr(Parts(i)).Length)))
            Next
            Return String.Join(":", Shown)
        End Function

        Protected Overrides Function Template() As String
            Return String.Join(":", Parts.Select(Function(Max) New String("0"c, CStr(Max).Length)))
        End Function

        Protected Overrides Function SeparatorWidth() As Integer
            Return PaddingSeparator
        End Function

        ''' <summary>Draws the colon as two dots.</summary>
        Protected Overrides Sub DrawSeparator(ByVal G As Graphics, ByVal Place As RectangleF)
            If Not ShowSeparators Then Return
            Dim Size As Single = Math.Min(Place.Width, Place.Height / 8)
            Using Dot As New SolidBrush(SeparatorColor)
                For Each Y As Single In {0.3F, 0.7F}
                    G.FillEllipse(Dot, Place.X + (Place.Width - Size) / 2, Place.Y + Place.Height * Y - Size / 2, Size, Size)
                Next
            End Using
        End Sub

    End Class

End Namespace
