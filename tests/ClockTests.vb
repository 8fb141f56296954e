''' <summary>
''' The period clock, the timeout and the time of day, through the control screen, and the rules
''' of the TimeKeeper that they rest on.
''' </summary>
Public Class ClockTests

    ''' <summary>Whether a sound played since the last call.</summary>
    Private Shared Function SoundPlayed() As Boolean
        Dim Output As New IO.FileInfo("/tmp/hockey-scoreboard-pro-sound.raw")
        SoundPlayed = Output.Exists
        Output.Delete()
    End Function

    <Fact>
    Public Sub PeriodClockCountsDownOnBothWindowsStopsAndResets()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       Assert.Equal(New TimeSpan(0, 20, 0), c.ledtPeriodTime.Time)
                       c.btnStartStopPeriodClock.PerformClick()
                       UI.Pump(1300)
                       c.btnStartStopPeriodClock.PerformClick()
                       Dim Stopped As TimeSpan = b.hPeriodTime.Time
                       Assert.InRange(Stopped, New TimeSpan(0, 19, 58), New TimeSpan(0, 19, 59))
                       Assert.Equal(New TimeSpan(0, 19, 59), c.ledtPeriodTime.Time)
                       UI.Pump(300)
                       Assert.Equal(Stopped, b.hPeriodTime.Time)
                       c.btnResetClock.PerformClick()
                       Assert.Equal(New TimeSpan(0, 20, 0), b.ledtPeriodTime.Time)
                       Assert.False(b.hPeriodTime.Running)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SetPutsTheSelectorsTimeOnTheClockAndTheEndPlaysItsSound()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       ' The second typed into its box, with no Tab, is the one Set puts on the clock.
                       UI.TypeKeys(c.tsPeriodTime.Controls.OfType(Of NumericUpDown)()(2).Controls.OfType(Of TextBox).Single(), Keys.D1)
                       c.btnSetTime.PerformClick()
                       Assert.Equal(New TimeSpan(0, 0, 1), b.ledtPeriodTime.Time)
                       b.PenaltySave(True, -1, 5, New TimeSpan(0, 2, 0))
                       SoundPlayed()
                       c.btnStartStopAllClocks.PerformClick()
                       UI.Pump(1500)
                       ' Penalty time is game time: it stopped with the period.
                       Assert.False(b.hPeriodTime.Running OrElse b.hPenaltyClock.Running)
                       Assert.Equal(TimeSpan.Zero, c.ledtPeriodTime.Time)
                       Assert.True(SoundPlayed())
                       ' At its end the period clock does not start again, nor does the penalty clock.
                       c.btnStartStopAllClocks.PerformClick()
                       Assert.False(b.hPenaltyClock.Running)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeoutCountsDownShowsToAndEndsWithItsSound()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       c.btnTimeOut.PerformClick()
                       Assert.True(b.lblTimeout.Visible AndAlso c.lblTimeout.Visible)
                       Assert.Equal(SBOptions.Time("TimeOutLength"), b.ledtPeriodTime.Time)
                       ' Timeout pressed during a timeout ends it.
                       c.btnTimeOut.PerformClick()
                       Assert.False(c.lblTimeout.Visible)
                       Assert.Equal(New TimeSpan(0, 20, 0), c.ledtPeriodTime.Time)
                       b.hTimeOut.Length = New TimeSpan(0, 0, 1)
                       SoundPlayed()
                       c.btnTimeOut.PerformClick()
                       UI.Pump(1500)
                       Assert.False(b.lblTimeout.Visible)
                       Assert.Equal(New TimeSpan(0, 20, 0), b.ledtPeriodTime.Time)
                       Assert.True(SoundPlayed())
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GameClockSwitchShowsTheTimeOfDayAndBack()
        UI.Run(Sub()
                   ' Also where the culture's time separator is not a colon.
                   Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fi-FI")
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       b.hPeriodTime.Start()
                       Dim Before As String = Now.ToString("H\:mm")
                       c.btnGameClock.PerformClick()
                       Assert.Contains(c.ledtPeriodTime.Text, {Before, Now.ToString("H\:mm")})
                       Assert.True(b.hPeriodTime.Running)
                       c.btnGameClock.PerformClick()
                       Assert.InRange(b.ledtPeriodTime.Time, New TimeSpan(0, 19, 59), New TimeSpan(0, 20, 0))
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = Culture
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeKeeperEndsDirectionsAndStartStop()
        Dim Down As New TimeKeeper With {.CountDirection = TimeKeeper.CountDirectionEnum.Down, .Length = New TimeSpan(0, 0, 1)}
        Down.Reset()
        Down.Start()
        Threading.Thread.Sleep(1200)
        ' Counting down it ends at zero, never below, and at its end it does not start again.
        Assert.True(Down.AtEnd)
        Assert.Equal(TimeSpan.Zero, Down.Time)
        Down.Stop()
        Down.Start()
        Assert.False(Down.Running)

        Dim Up As New TimeKeeper With {.CountDirection = TimeKeeper.CountDirectionEnum.Up, .Length = New TimeSpan(0, 0, 1)}
        Up.Reset()
        Assert.Equal(TimeSpan.Zero, Up.Time)
        Up.Start()
        Threading.Thread.Sleep(300)
        Up.Stop()
        Dim Stopped As TimeSpan = Up.Time
        Assert.InRange(Stopped.TotalMilliseconds, 250, 600)
        Threading.Thread.Sleep(200)
        Assert.Equal(Stopped, Up.Time)
        ' Setting the time while running keeps it running; counting up it ends at the length.
        Up.Start()
        Up.Time = New TimeSpan(0, 0, 0, 0, 900)
        Assert.True(Up.Running)
        Threading.Thread.Sleep(300)
        Assert.True(Up.AtEnd)
        Assert.Equal(Up.Length, Up.Time)

        ' With no length, counting up never ends.
        Dim Endless As New TimeKeeper With {.CountDirection = TimeKeeper.CountDirectionEnum.Up}
        Endless.Time = New TimeSpan(5, 0, 0)
        Assert.False(Endless.AtEnd)
    End Sub

End Class
