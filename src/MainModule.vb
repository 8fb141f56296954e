''' <summary>
''' What the forms use without a qualifier: the program's settings, the licence check and the
''' window state switch.
''' </summary>
Friend Module MainModule

    ''' <summary>
    ''' Also names the stored settings: LoadFromRegistry reads under it, and the scoreboard's saved
    ''' window position is kept under it together with the window name.
    ''' </summary>
    Friend Const AppName As String = "Hockey Scoreboard Pro"

    ''' <summary>
    ''' The program's settings: every option that frmOptions reads, with its default, then the
    ''' values saved earlier. Filled the first time anything asks for it, so before the first form
    ''' loads.
    ''' </summary>
    Friend SBOptions As GALRARIX.Options.OptionStore = LoadOptions()

    ''' <summary>
    ''' frmScoreboard.ApplyOptions asks this whether the control screen feature is enabled, and
    ''' hides the control screen where it is disabled.
    ''' </summary>
    Friend MyReg As New GALRARIX.Registration.RegMain

    ''' <summary>
    ''' The option holds a check box state as text, so Checked compares as CStr(CheckState.Checked);
    ''' with the default, the scoreboard restores its position on load and saves it on close.
    ''' </summary>
    Friend Function SaveWindowState() As Boolean
        Return SBOptions.Text("SaveWindowState") = CStr(CheckState.Checked)
    End Function

    Private Function LoadOptions() As GALRARIX.Options.OptionStore
        Dim Store As New GALRARIX.Options.OptionStore
        ' One colour shared by scores, shots, penalty players, both kinds of lights and the
        ' selection frame.
        Dim Orange As Color = Color.FromArgb(255, 128, 0)
        ' Built from the program's own folder, not the working directory; a sound file that is
        ' missing is silent, because PlaySound and PlayLooping check File.Exists first.
        Dim SoundFolder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sounds")

        ' The kind picks the typed reader (Key, Color, Text and so on), so "Buzzer", "Horn" and
        ' "ShotsOnGoal" can each be a key or sound and a colour or text at once. The key names are
        ' the ones KeyPage and the KeyDown handler look up.
        Store.Add(GALRARIX.Options.OptionKind.Key, "StartStopAllClocks", Keys.Space)
        Store.Add(GALRARIX.Options.OptionKind.Key, "StartStopPeriodClock", Keys.P)
        Store.Add(GALRARIX.Options.OptionKind.Key, "StartStopPenaltyClock", Keys.Y)
        Store.Add(GALRARIX.Options.OptionKind.Key, "ResetClock", Keys.R)
        Store.Add(GALRARIX.Options.OptionKind.Key, "GameClockSwitch", Keys.G)
        Store.Add(GALRARIX.Options.OptionKind.Key, "Buzzer", Keys.B)
        Store.Add(GALRARIX.Options.OptionKind.Key, "Horn", Keys.H)
        Store.Add(GALRARIX.Options.OptionKind.Key, "HomeScorePlus1", Keys.A)
        Store.Add(GALRARIX.Options.OptionKind.Key, "VisitorScorePlus1", Keys.L)
        Store.Add(GALRARIX.Options.OptionKind.Key, "PeriodPlus1", Keys.E)
        Store.Add(GALRARIX.Options.OptionKind.Key, "NewGame", Keys.N)
        Store.Add(GALRARIX.Options.OptionKind.Key, "NoGoal", Keys.X)
        Store.Add(GALRARIX.Options.OptionKind.Key, "Clear", Keys.Back)
        Store.Add(GALRARIX.Options.OptionKind.Key, "TimeOut", Keys.T)

        Store.Add(GALRARIX.Options.OptionKind.Color, "FormBackground", Color.FromArgb(64, 64, 64))
        Store.Add(GALRARIX.Options.OptionKind.Color, "NumberBackground", Color.Black)
        Store.Add(GALRARIX.Options.OptionKind.Color, "Period", Color.FromArgb(0, 192, 0))
        Store.Add(GALRARIX.Options.OptionKind.Color, "Scores", Orange)
        Store.Add(GALRARIX.Options.OptionKind.Color, "HomeTeam", Color.White)
        Store.Add(GALRARIX.Options.OptionKind.Color, "VisitorTeam", Color.White)
        Store.Add(GALRARIX.Options.OptionKind.Color, "ShotsOnGoal", Orange)
        Store.Add(GALRARIX.Options.OptionKind.Color, "PenaltyPlayer", Orange)
        Store.Add(GALRARIX.Options.OptionKind.Color, "PenaltyTime", Color.Red)
        Store.Add(GALRARIX.Options.OptionKind.Color, "Text", Color.White)
        Store.Add(GALRARIX.Options.OptionKind.Color, "PeriodTime", Color.Red)
        Store.Add(GALRARIX.Options.OptionKind.Color, "PenaltyLights", Orange)
        Store.Add(GALRARIX.Options.OptionKind.Color, "GoalLights", Orange)
        Store.Add(GALRARIX.Options.OptionKind.Color, "SelectedElement", Orange)

        ' Must hold a whole number, because ApplyOptionsTo passes it through CLng for the frame
        ' thickness.
        Store.Add(GALRARIX.Options.OptionKind.Text, "SelectedThickness", "3")
        Store.Add(GALRARIX.Options.OptionKind.Text, "TeamNameHome", "Home")
        Store.Add(GALRARIX.Options.OptionKind.Text, "TeamNameVisitor", "Visitor")
        Store.Add(GALRARIX.Options.OptionKind.Text, "Goal", "Goal")
        Store.Add(GALRARIX.Options.OptionKind.Text, "Penalty", "Penalty")
        Store.Add(GALRARIX.Options.OptionKind.Text, "ShotsOnGoal", "Shots On Goal")
        Store.Add(GALRARIX.Options.OptionKind.Text, "Player", "Player")
        Store.Add(GALRARIX.Options.OptionKind.Text, "PeriodHalf", "Period")
        Store.Add(GALRARIX.Options.OptionKind.Text, "ShowControlScreen", CStr(CheckState.Unchecked))
        Store.Add(GALRARIX.Options.OptionKind.Text, "SaveWindowState", CStr(CheckState.Checked))

        ' An empty path means no picture: LoadPicture returns Nothing and the picture box is
        ' cleared.
        Store.Add(GALRARIX.Options.OptionKind.Picture, "TeamLogoHome", "")
        Store.Add(GALRARIX.Options.OptionKind.Picture, "TeamLogoVisitor", "")
        Store.Add(GALRARIX.Options.OptionKind.Picture, "ScoreboardLogo", "")

        Store.Add(GALRARIX.Options.OptionKind.Sound, "Buzzer", IO.Path.Combine(SoundFolder, "Buzzer.wav"))
        Store.Add(GALRARIX.Options.OptionKind.Sound, "Horn", IO.Path.Combine(SoundFolder, "Horn.wav"))
        Store.Add(GALRARIX.Options.OptionKind.Sound, "EndOfPeriod", IO.Path.Combine(SoundFolder, "EndOfPeriod.wav"))
        Store.Add(GALRARIX.Options.OptionKind.Sound, "EndOfTimeOut", IO.Path.Combine(SoundFolder, "EndOfTimeOut.wav"))

        ' Changing this length resets the period clock in ApplyOptions, but only while the clock
        ' is stopped.
        Store.Add(GALRARIX.Options.OptionKind.Time, "PeriodLength", New TimeSpan(0, 20, 0))
        Store.Add(GALRARIX.Options.OptionKind.Time, "TimeOutLength", New TimeSpan(0, 0, 30))
        ' Turning the direction keeps the game time: with 20:00 length and 5:00 run counting up,
        ' counting down then shows 15:00 left.
        Store.Add(GALRARIX.Options.OptionKind.ClockDirection, "ClockDirection", GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Down)
        Store.Add(GALRARIX.Options.OptionKind.DigitType, "DigitType", GALRARIX.LED.LEDTypeEnum.Segments)

        ' Runs after every Add, so each saved value replaces its default.
        Store.LoadFromRegistry(AppName)
        Return Store
    End Function

End Module
