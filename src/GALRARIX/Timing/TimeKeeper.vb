Namespace Global.GALRARIX.Timing

    ''' <summary>
    ''' A clock that counts up or down while it is started. Its time is worked out from the system
    ''' clock each time it is read, so late timer ticks never make it drift. A clock counting down
    ''' ends at zero; one counting up ends at Length, or never where Length is zero.
    ''' </summary>
    Public Class TimeKeeper

        Public Enum CountDirectionEnum
            Up = 0
            Down = 1
        End Enum

        ''' <summary>Raised when the time is set, not while it counts.</summary>
        Public Event TimeChanged(ByVal sender As Object, ByVal e As EventArgs)

        Private Shared ReadOnly SystemClock As Stopwatch = Stopwatch.StartNew()
        Private m_Time As TimeSpan
        Private m_StartedAt As TimeSpan
        Private m_Running As Boolean

        Public Property CountDirection As CountDirectionEnum = CountDirectionEnum.Down

        ''' <summary>Where a clock counting down starts and one counting up ends.</summary>
        Public Property Length As TimeSpan

        Public ReadOnly Property Running As Boolean
            Get
                Return m_Running
            End Get
        End Property

        ''' <summary>
        ''' The time now, kept between zero and the end. Setting it keeps the clock running or
        ''' stopped as it was.
        ''' </summary>
        Public Property Time As TimeSpan
            Get
                Dim Now As TimeSpan = m_Time
                If m_Running Then
                    Dim Passed As TimeSpan = SystemClock.Elapsed - m_StartedAt
                    Now = If(CountDirection = CountDirectionEnum.Up, m_Time + Passed, m_Time - Passed)
                End If
                If Now < TimeSpan.Zero Then Return TimeSpan.Zero
                If CountDirection = CountDirectionEnum.Up AndAlso Length > TimeSpan.Zero AndAlso Now > Length Then Return Length
                Return Now
            End Get
            Set(ByVal value As TimeSpan)
                m_Time = value
                m_StartedAt = SystemClock.Elapsed
                RaiseEvent TimeChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>True when the clock stands at its end.</summary>
        Public ReadOnly Property AtEnd As Boolean
            Get
                If CountDirection = CountDirectionEnum.Down Then Return Time <= TimeSpan.Zero
                Return Length > TimeSpan.Zero AndAlso Time >= Length
            End Get
        End Property

        ''' <summary>Starts counting; a clock that stands at its end does not start.</summary>
        Public Sub Start()
            If m_Running OrElse AtEnd Then Exit Sub
            m_StartedAt = SystemClock.Elapsed
            m_Running = True
        End Sub

        Public Sub [Stop]()
            If Not m_Running Then Exit Sub
            m_Time = Time
            m_Running = False
        End Sub

        Public Sub StartStop()
            If m_Running Then [Stop]() Else Start()
        End Sub

        ''' <summary>Sets the time back to where the clock starts: Length counting down, zero up.</summary>
        Public Sub Reset()
            Time = If(CountDirection = CountDirectionEnum.Down, Length, TimeSpan.Zero)
        End Sub

    End Class

End Namespace
