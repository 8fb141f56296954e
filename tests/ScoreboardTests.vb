''' <summary>
''' The scoreboard's game, played through the control screen's buttons and the keys, shown on both
''' windows.
''' </summary>
Public Class ScoreboardTests

    Private Shared Function Number(ByVal Display As Form, ByVal Name As String) As Long
        ' Throws if the named control is missing or is not an LEDNumber, because Controls(Name)
        ' then gives Nothing or the cast fails.
        Return DirectCast(Display.Controls(Name), LEDNumber).Value
    End Function

    Private Shared Function LightColor(ByVal Display As Form, ByVal Name As String) As Color
        ' The goal lights are shapes in the form's ShapeContainer1, not in Controls. A name that
        ' no shape has gives an empty Color.
        For Each s In DirectCast(Display.Controls("ShapeContainer1"), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes
            If s.Name = Name Then Return DirectCast(s, Microsoft.VisualBasic.PowerPacks.OvalShape).FillColor
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ControlScreenButtonsChangeTheGameOnBothWindows()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       c.btnScoreHomeMinus1.PerformClick()
                       ' The home score starts at 0, and taking one away there leaves it at 0.
                       Assert.Equal(0L, Number(b, "lednScoreHome"))
                       c.btnScoreHomePlus1.PerformClick()
                       c.btnScoreVisitorPlus1.PerformClick()
                       c.btnScoreVisitorPlus1.PerformClick()
                       c.btnScoreVisitorMinus1.PerformClick()
                       c.btnShotsOnGoalHomePlus1.PerformClick()
                       c.btnShotsOnGoalVisitorPlus1.PerformClick()
                       c.btnShotsOnGoalVisitorPlus1.PerformClick()
                       c.btnShotsOnGoalVisitorMinus1.PerformClick()
                       c.btnShotsOnGoalHomeMinus1.PerformClick()
                       c.btnPeriodPlus1.PerformClick()
                       c.btnPeriodPlus1.PerformClick()
                       c.btnPeriodMinus1.PerformClick()
                       For Each f As Form In {b, c}
                           ' Traced from the start: home score 0+1=1; visitor score 0+1+1-1=1;
                           ' home shots 0+1-1=0; visitor shots 0+1+1-1=1; period 1+1+1-1=2. Both
                           ' windows must show the same five numbers.
                           Assert.Equal({1L, 1L, 0L, 1L, 2L}, {Number(f, "lednScoreHome"), Number(f, "lednScoreVisitor"), Number(f, "lednShotsOnGoalHome"), Number(f, "lednShotsOnGoalVisitor"), Number(f, "lednPeriod")})
                           ' A goal lights that side's goal light in the Goal lights colour.
                           Assert.Equal(SBOptions.Color("GoalLights"), LightColor(f, "shpGoalHome"))
                           Assert.Equal(SBOptions.Color("GoalLights"), LightColor(f, "shpGoalVisitor"))
                       Next
                       ' Clicking the Goal label on the control screen turns off both goal lights.
                       ' This is checked on the scoreboard for home and on the control screen for
                       ' visitor.
                       UI.Raise(c.lblGoalHome, "OnClick", EventArgs.Empty)
                       Assert.NotEqual(SBOptions.Color("GoalLights"), LightColor(b, "shpGoalHome"))
                       Assert.NotEqual(SBOptions.Color("GoalLights"), LightColor(c, "shpGoalVisitor"))
                       ' Clicking a goal light on the control screen lights it.
                       Dim Centre As Point = c.shpGoalHome.Location + New Size(c.shpGoalHome.Size.Width \ 2, c.shpGoalHome.Size.Height \ 2)
                       ' A shape gets its click through its container, so the click is raised on
                       ' ShapeContainer1 at the shape's centre, in container coordinates.
                       UI.Raise(c.ShapeContainer1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, Centre.X, Centre.Y, 0))
                       Assert.Equal(SBOptions.Color("GoalLights"), LightColor(b, "shpGoalHome"))
                   Finally
                       ' Disposing the forms makes the next test get new default instances and a
                       ' new game.
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ValuesStayWithinTheirRanges()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       b.ScoreVisitorMinus1()
                       b.ShotsOnGoalHomeMinus1()
                       b.PeriodMinus1()
                       b.PeriodMinus1()
                       ' Each value stops at its lowest. The period goes 1, 0, 0, so its floor is
                       ' 0.
                       Assert.Equal({0L, 0L, 0L}, {Number(b, "lednScoreVisitor"), Number(b, "lednShotsOnGoalHome"), Number(b, "lednPeriod")})
                       ' From period 0, twelve presses would reach 12, shots 105 and score 205.
                       ' The caps hold them at 9, 99 and 199.
                       For i As Integer = 1 To 12
                           b.PeriodPlus1()
                       Next
                       For i As Integer = 1 To 105
                           b.ShotsOnGoalVisitorPlus1()
                       Next
                       For i As Integer = 1 To 205
                           b.ScoreHomePlus1()
                       Next
                       Assert.Equal({9L, 99L, 199L}, {Number(b, "lednPeriod"), Number(b, "lednShotsOnGoalVisitor"), Number(b, "lednScoreHome")})
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EachKeyDoesWhatItsButtonDoes()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       ' Keys are read from SBOptions, so the test follows whatever keys are set.
                       UI.Press(b, SBOptions.Key("HomeScorePlus1"))
                       UI.Press(b, SBOptions.Key("VisitorScorePlus1"))
                       UI.Press(b, SBOptions.Key("PeriodPlus1"))
                       Assert.Equal({1L, 1L, 2L}, {Number(b, "lednScoreHome"), Number(b, "lednScoreVisitor"), Number(b, "lednPeriod")})
                       ' NoGoal clears the goal light that the home goal above lit.
                       UI.Press(b, SBOptions.Key("NoGoal"))
                       Assert.NotEqual(SBOptions.Color("GoalLights"), LightColor(b, "shpGoalHome"))
                       UI.Press(b, SBOptions.Key("StartStopPeriodClock"))
                       Assert.True(b.hPeriodTime.Running)
                       ' StartStopAllClocks stops the period clock that the press before started.
                       UI.Press(b, SBOptions.Key("StartStopAllClocks"))
                       Assert.False(b.hPeriodTime.Running)
                       UI.Press(b, SBOptions.Key("StartStopPenaltyClock"))
                       Assert.True(b.hPenaltyClock.Running)
                       UI.Press(b, SBOptions.Key("TimeOut"))
                       Assert.True(b.lblTimeout.Visible)
                       ' The time of day is read before and after the press, so a minute turning
                       ' over between them still matches one of the two.
                       Dim Before As String = Now.ToString("H:mm")
                       UI.Press(b, SBOptions.Key("GameClockSwitch"))
                       Assert.Contains(b.ledtPeriodTime.Text, {Before, Now.ToString("H:mm")})
                       ' The clock is set away from the period length, so that the reset can be
                       ' seen.
                       b.hPeriodTime.Time = New TimeSpan(0, 5, 0)
                       UI.Press(b, SBOptions.Key("ResetClock"))
                       Assert.Equal(SBOptions.Time("PeriodLength"), b.hPeriodTime.Time)
                       ' No is answered to the new-game question, so the home score stays at 1.
                       UI.Answer("No")
                       UI.Press(b, SBOptions.Key("NewGame"))
                       Assert.Equal(1L, Number(b, "lednScoreHome"))
                       ' F11 makes the scoreboard full screen.
                       UI.Press(b, Keys.F11)
                       Assert.Equal(FormBorderStyle.None, b.FormBorderStyle)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BuzzerAndHornSoundWhileHeld()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       ' Sound goes to this file. It is deleted before each sound, so its length
                       ' counts only that sound.
                       Dim Output As New IO.FileInfo("/tmp/hockey-scoreboard-pro-sound.raw")
                       For Each Name As String In {"Buzzer", "Horn"}
                           Output.Delete()
                           ' The handlers are called directly instead of through Press, so the key
                           ' stays held until KeyUp.
                           b.frmScoreboard_KeyDown(b, New KeyEventArgs(SBOptions.Key(Name)))
                           UI.Pump(300)
                           Output.Refresh()
                           ' The sound played over and over: more than the one second of it.
                           Assert.True(Output.Exists AndAlso Output.Length > 32000, Name & " did not play over and over")
                           ' After the key is let go, the sound gets 200 ms to stop. The file then
                           ' must not grow in the next 200 ms.
                           b.frmScoreboard_KeyUp(b, New KeyEventArgs(SBOptions.Key(Name)))
                           UI.Pump(200)
                           Output.Refresh()
                           Dim Stopped As Long = Output.Length
                           UI.Pump(200)
                           Output.Refresh()
                           Assert.Equal(Stopped, Output.Length)
                       Next
                       ' A sound chosen in the options is the one played: a tone, where the shipped
                       ' placeholder is silence.
                       Dim Tone As String = IO.Path.GetTempFileName()
                       Using w As New IO.BinaryWriter(IO.File.Create(Tone))
                           ' This is a standard WAV header for PCM (format 1), mono, 8000 samples
                           ' a second and 16 bits. That gives 16000 bytes a second and a block of
                           ' 2, with a 16000-byte data chunk. The RIFF size is 36 plus the data
                           ' size.
                           For Each Part As Object In {"RIFF", 36 + 16000, "WAVEfmt ", 16, CShort(1), CShort(1), 8000, 16000, CShort(2), CShort(16), "data", 16000}
                               If TypeOf Part Is String Then w.Write(CStr(Part).ToCharArray()) Else w.Write(Part)
                           Next
                           ' 8000 samples make one second. The sign flips every 10 samples, giving
                           ' a 20-sample period, or a 400 Hz square wave at ±8000.
                           For i As Integer = 0 To 7999
                               w.Write(CShort(If(i Mod 20 < 10, 8000, -8000)))
                           Next
                       End Using
                       Dim Saved As String = SBOptions.Sound("Horn")
                       SBOptions.Sound("Horn") = Tone
                       Output.Delete()
                       b.HornStart()
                       UI.Pump(200)
                       b.HornStop()
                       ' The option is put back before the assertion, so the check's outcome does
                       ' not leave the horn sound changed.
                       SBOptions.Sound("Horn") = Saved
                       ' The placeholder sound writes only zero bytes. Any non-zero byte in the
                       ' first 100000 shows that the chosen tone played.
                       Assert.Contains(IO.File.ReadAllBytes(Output.FullName).Take(100000), Function(x) x <> 0)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberEntryChangesTheSelectedElement()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       ' Right and Left move the selection along the LEDs, round from the first to the last.
                       b.MyHighlight.SelectedElement(b.lednScoreHome)
                       UI.Press(b, Keys.Right)
                       ' Right moves from the home score to the next LED, the home shots.
                       Assert.Same(b.lednShotsOnGoalHome, b.MyHighlight.SelectedControl)
                       UI.Press(b, Keys.Left)
                       UI.Press(b, Keys.Left)
                       ' The first Left goes back to the home score. The second wraps round to the
                       ' last LED, the visitor score.
                       Assert.Same(b.lednScoreVisitor, b.MyHighlight.SelectedControl)
                       b.MyHighlight.SelectedElement(b.lednScoreHome)
                       ' Digits are appended to the value, and number-pad digits count the same: 1
                       ' then 2 gives 12.
                       UI.Press(b, Keys.D1)
                       UI.Press(b, Keys.NumPad2)
                       Assert.Equal(12L, Number(b, "lednScoreHome"))
                       UI.Press(b, Keys.Up)
                       ' Up adds one to the selected LED.
                       Assert.Equal(13L, Number(b, "lednScoreHome"))
                       ' 13 then 0 gives 130; one more 0 would be past the maximum and starts again from the digit.
                       UI.Press(b, Keys.D0)
                       Assert.Equal(130L, Number(b, "lednScoreHome"))
                       UI.Press(b, Keys.D0)
                       Assert.Equal(0L, Number(b, "lednScoreHome"))
                       UI.Press(b, Keys.Down)
                       ' Down at 0 keeps the score at 0.
                       Assert.Equal(0L, Number(b, "lednScoreHome"))
                       b.MyHighlight.SelectedElement(b.ledtPeriodTime)
                       ' Digits fill the clock from the right: 1, 12, 1:23, then 12:30.
                       For Each Key As Keys In {Keys.D1, Keys.D2, Keys.D3, Keys.D0}
                           UI.Press(b, Key)
                       Next
                       Assert.Equal(New TimeSpan(0, 12, 30), b.hPeriodTime.Time)
                       ' The Clear key sets the selected clock to zero.
                       UI.Press(b, SBOptions.Key("Clear"))
                       Assert.Equal(TimeSpan.Zero, b.hPeriodTime.Time)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGameAsksAndNoChangesNothing()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       b.ScoreHomePlus1()
                       b.PeriodPlus1()
                       ' A penalty is set up so that the later PenaltiesHome check shows the new
                       ' game clears it.
                       b.PenaltySave(True, -1, 7, New TimeSpan(0, 2, 0))
                       b.hPeriodTime.Start()
                       ' Asked gives the title and text of the box that opened, once it has been
                       ' answered.
                       Dim Asked = UI.Answer("No")
                       c.btnNewGame.PerformClick()
                       Assert.Contains("new game", Asked())
                       Assert.Equal({1L, 2L}, {Number(b, "lednScoreHome"), Number(b, "lednPeriod")})
                       UI.Answer("Yes")
                       c.btnNewGame.PerformClick()
                       ' The reset is read from the control screen, showing it reached the second
                       ' window too.
                       Assert.Equal({0L, 1L}, {Number(c, "lednScoreHome"), Number(c, "lednPeriod")})
                       Assert.Empty(b.PenaltiesHome)
                       Assert.False(b.hPeriodTime.Running)
                       Assert.Equal(SBOptions.Time("PeriodLength"), b.hPeriodTime.Time)
                       Assert.NotEqual(SBOptions.Color("GoalLights"), LightColor(b, "shpGoalHome"))
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksOnceAndYesClosesBothWindows()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       Dim Asked = UI.Answer("No")
                       c.btnExit.PerformClick()
                       ' The exit button asks first. No keeps both windows open.
                       Assert.Contains("exit", Asked())
                       Assert.True(c.Visible AndAlso b.Visible)
                       UI.Answer("No")
                       ' Closing the scoreboard directly asks as well, and No cancels the close.
                       b.Close()
                       Assert.True(c.Visible AndAlso b.Visible)
                       UI.Answer("Yes")
                       c.btnExit.PerformClick()
                       ' Yes on the control screen's exit disposes both windows.
                       Assert.True(b.IsDisposed AndAlso c.IsDisposed)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheKeysNowSet()
        UI.Run(Sub()
                   Try
                       UI.Board(True)
                       Dim Shown = UI.Answer("OK")
                       UI.Controller().btnHelp.PerformClick()
                       ' KeysConverter gives the key's display name, so the help must list the key
                       ' now set, not a fixed one.
                       Assert.Contains("Home score +1: " & New KeysConverter().ConvertToString(SBOptions.Key("HomeScorePlus1")), Shown())
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

End Class
