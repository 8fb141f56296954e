''' <summary>
''' The scoreboard that the audience sees, and the program's main window. It keeps the game and
''' shows it on itself and, where it is open, on the control screen's element of the same name.
''' </summary>
Public Class frmScoreboard

    ''' <summary>
    ''' This name, together with the application name, identifies the saved position.
    ''' </summary>
    Const cWindowName As String = "Scoreboard"
    Const MaxScore As Long = 199
    Const MaxShots As Long = 99
    Const MaxPeriod As Long = 9

    ''' <summary>
    ''' The LEDs in the order that Left and Right move the selection through on the scoreboard.
    ''' </summary>
    Private Shared ReadOnly EntryOrder() As String = {"lednScoreHome", "lednShotsOnGoalHome", "lednPenaltyPlayerHome1", "ledtPenaltyTimeHome1", "lednPenaltyPlayerHome2", "ledtPenaltyTimeHome2", "ledtPeriodTime", "lednPeriod", "lednPenaltyPlayerVisitor1", "ledtPenaltyTimeVisitor1", "lednPenaltyPlayerVisitor2", "ledtPenaltyTimeVisitor2", "lednShotsOnGoalVisitor", "lednScoreVisitor"}

    ''' <summary>
    ''' The keys of the options' key page, by option name, with what each does.
    ''' </summary>
    Private Shared ReadOnly KeyPage()() As String = {
        ({"StartStopAllClocks", "Start/stop all clocks"}), ({"StartStopPeriodClock", "Start/stop period clock"}),
        ({"StartStopPenaltyClock", "Start/stop penalty clock"}), ({"ResetClock", "Reset period clock"}),
        ({"GameClockSwitch", "Game / clock switch"}), ({"Buzzer", "Buzzer sound (held)"}), ({"Horn", "Horn sound (held)"}),
        ({"HomeScorePlus1", "Home score +1"}), ({"VisitorScorePlus1", "Visitor score +1"}), ({"PeriodPlus1", "Period +1"}),
        ({"NewGame", "New game"}), ({"NoGoal", "No goal"}), ({"TimeOut", "Timeout"}), ({"Clear", "Number clear"})}

    ''' <summary>
    ''' A player's penalty and the time left on it.
    ''' </summary>
    Friend Class Penalty
        Public Player As Long
        Public Time As TimeSpan
    End Class

    Dim m_oWindowState As WindowState
    Dim m_oStretch As Stretch
    Dim m_oCover As New RedrawCover(Me)

    Dim tasTeamNames As TextAutoSize
    Dim tasPenaltyIndicators As TextAutoSize
    Dim tasGoals As TextAutoSize
    Dim tasShotsOnGoal As TextAutoSize
    Dim tasPlayerPenalty As TextAutoSize
    Dim tasPeriod As TextAutoSize

    Dim m_ScoreHome, m_ScoreVisitor As Long
    Dim m_ShotsHome, m_ShotsVisitor As Long
    Dim m_Period As Long = 1
    Dim m_GoalHome, m_GoalVisitor As Boolean
    Friend ReadOnly PenaltiesHome As New List(Of Penalty)
    Friend ReadOnly PenaltiesVisitor As New List(Of Penalty)
    Dim m_ShowTimeOfDay As Boolean
    Dim m_Closing As Boolean
    ''' <summary>The control screen that the options were last applied to.</summary>
    Dim m_ControllerShown As Form

    ''' <summary>The period clock, in the clock direction and period length of the options.</summary>
    Friend WithEvents hPeriodTime As New TimeKeeper
    Friend hTimeOut As New TimeKeeper With {.CountDirection = TimeKeeper.CountDirectionEnum.Down}
    ''' <summary>Counts up while the penalty clock runs; each tick takes what passed off the penalties.</summary>
    Friend hPenaltyClock As New TimeKeeper With {.CountDirection = TimeKeeper.CountDirectionEnum.Up}
    Dim m_PenaltyClockSeen As TimeSpan

    Dim m_Buzzer As Media.SoundPlayer
    Dim m_Horn As Media.SoundPlayer

#Region "Window"

    Private Sub frmScoreboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        m_oStretch = New Stretch(Me, Nothing)
        m_oStretch.RecordProps()

        m_oWindowState = New WindowState(AppName, cWindowName, Me)
        If SaveWindowState() Then
            m_oWindowState.Load()
        End If

        tasTeamNames = New TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)
        tasPenaltyIndicators = New TextAutoSize(False, lblPenaltyIndicatorsHome, lblPenaltyIndicatorsVisitor)
        tasGoals = New TextAutoSize(False, lblGoalHome, lblGoalVisitor)
        tasShotsOnGoal = New TextAutoSize(True, lblShotsOnGoalHome, lblShotsOnGoalVisitor)
        tasPlayerPenalty = New TextAutoSize(False, lblPenaltyPlayerHome, lblPenaltyPlayerVisitor, lblPenaltyTimeHome, lblPenaltyTimeVisitor)
        tasPeriod = New TextAutoSize(False, lblPeriod)

        ApplyOptions()
        tmrClock.Start()
    End Sub

    Private Sub frmScoreboard_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()
            m_oStretch.StretchProps(Nothing)
            m_oCover.Uncover()
            MyHighlight.SelectedElement(Nothing)
            If Not IsNothing(tasTeamNames) Then RefreshFonts()
        End If
    End Sub

    Private Sub RefreshFonts()
        tasTeamNames.RefreshFont()
        tasPenaltyIndicators.RefreshFont()
        tasGoals.RefreshFont()
        tasShotsOnGoal.RefreshFont()
        tasPlayerPenalty.RefreshFont()
        tasPeriod.RefreshFont()
    End Sub

    ''' <summary>
    ''' Shapes are components, not controls, so they are scaled here with the same factor.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal [specified] As System.Windows.Forms.BoundsSpecified)
        CommonFunctions.ScaleShapes(ShapeContainer1, factor, [specified])
        MyBase.ScaleControl(factor, [specified])
    End Sub

    Private Sub frmScoreboard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ExitConfirmed(e) Then
            ' The control screen's own close comes back through CloseScoreboard and passes.
            For Each f As Form In Displays()
                If f IsNot Me Then f.Close()
            Next
        End If
    End Sub

    Private Sub frmScoreboard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BuzzerStop()
        HornStop()
        If m_oWindowState IsNot Nothing Then
            m_oWindowState.Save()
        End If
    End Sub

    ''' <summary>
    ''' Called when the control screen closes: asks once whether to exit; No cancels the close,
    ''' Yes closes this window too, which ends the program.
    ''' </summary>
    Friend Sub CloseScoreboard(ByVal e As FormClosingEventArgs)
        If ExitConfirmed(e) Then Me.Close()
    End Sub

    Private Function ExitConfirmed(ByVal e As FormClosingEventArgs) As Boolean
        ' Once exit is confirmed, the other window's close is part of it and is not asked again.
        If m_Closing Then Return False
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exit?") = MsgBoxResult.No Then
            e.Cancel = True
            Return False
        End If
        m_Closing = True
        Return True
    End Function

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ShowOptions()
    End Sub

    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles btnOptions.PreviewKeyDown, ShapeContainer1.PreviewKeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                e.IsInputKey = True
        End Select
    End Sub

    Private Sub HighlightElement_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledtPenaltyTimeVisitor2.Enter, ledtPenaltyTimeVisitor1.Enter, lednPenaltyPlayerVisitor2.Enter, lednPenaltyPlayerVisitor1.Enter, lednPeriod.Enter, lednShotsOnGoalVisitor.Enter, ledtPenaltyTimeHome2.Enter, ledtPenaltyTimeHome1.Enter, lednPenaltyPlayerHome2.Enter, lednPenaltyPlayerHome1.Enter, lednShotsOnGoalHome.Enter, lednScoreVisitor.Enter, lednScoreHome.Enter, ledtPeriodTime.Enter
        MyHighlight.SelectedElement(sender)
    End Sub

    Private Sub shpInner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpInner.Click
        MyHighlight.SelectedElement(Nothing, True)
    End Sub

    ''' <summary>
    ''' This window, and the control screen where it is open: both show the game.
    ''' </summary>
    Private Function Displays() As List(Of Form)
        Dim Forms As New List(Of Form) From {Me}
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmController AndAlso Not f.IsDisposed Then Forms.Add(f)
        Next
        Return Forms
    End Function

    Private Shared Function ShapeOf(ByVal Display As Form, ByVal Name As String) As Microsoft.VisualBasic.PowerPacks.OvalShape
        For Each s As Microsoft.VisualBasic.PowerPacks.Shape In DirectCast(Display.Controls("ShapeContainer1"), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes
            If s.Name = Name Then Return DirectCast(s, Microsoft.VisualBasic.PowerPacks.OvalShape)
        Next
        Return Nothing
    End Function

#End Region

#Region "Options"

    ''' <summary>
    ''' Opens the options; after OK the settings show on both windows.
    ''' </summary>
    Friend Sub ShowOptions()
        If New frmOptions().ShowDialog(Me) = DialogResult.OK Then
            ApplyOptions()
        End If
    End Sub

    ''' <summary>
    ''' Shows the settings on both windows and sets the clocks by them, then shows or hides the
    ''' control screen, which is a licensed feature.
    ''' </summary>
    Private Sub ApplyOptions()
        For Each f As Form In Displays()
            ApplyOptionsTo(f)
        Next
        If hPeriodTime.CountDirection <> SBOptions.ClockDirection("ClockDirection") OrElse hPeriodTime.Length <> SBOptions.Time("PeriodLength") Then
            ' A clock that turns round keeps the game time left: what was run is now left, and back.
            If hPeriodTime.CountDirection <> SBOptions.ClockDirection("ClockDirection") Then hPeriodTime.Time = hPeriodTime.Length - hPeriodTime.Time
            Dim NewLength As Boolean = hPeriodTime.Length <> SBOptions.Time("PeriodLength")
            hPeriodTime.CountDirection = SBOptions.ClockDirection("ClockDirection")
            hPeriodTime.Length = SBOptions.Time("PeriodLength")
            If NewLength AndAlso Not hPeriodTime.Running Then hPeriodTime.Reset()
        End If
        hTimeOut.Length = SBOptions.Time("TimeOutLength")

        If SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked) AndAlso MyReg.FeatureEnable(1006, "Control Screen") <> GALRARIX.Registration.RegMain.FeatureStateReturn.Disable Then
            frmController.Show()
        Else
            For Each f As Form In Displays()
                If f IsNot Me Then f.Hide()
            Next
        End If
        UpdateDisplays()
    End Sub

    Private Sub ApplyOptionsTo(ByVal Display As Form)
        Dim c As Control.ControlCollection = Display.Controls
        Display.BackColor = SBOptions.Color("FormBackground")
        For Each Name As String In EntryOrder
            c(Name).BackColor = SBOptions.Color("NumberBackground")
            If TypeOf c(Name) Is LEDTime Then
                DirectCast(c(Name), LEDTime).DigitType = SBOptions.DigitType("DigitType")
            Else
                DirectCast(c(Name), LEDNumber).DigitType = SBOptions.DigitType("DigitType")
            End If
        Next
        For Each Side As String In {"Home", "Visitor"}
            c("lednScore" & Side).ForeColor = SBOptions.Color("Scores")
            c("lednShotsOnGoal" & Side).ForeColor = SBOptions.Color("ShotsOnGoal")
            c("lblTeamName" & Side).ForeColor = SBOptions.Color(Side & "Team")
            c("lblTeamName" & Side).Text = SBOptions.Text("TeamName" & Side)
            DirectCast(c("picTeamLogo" & Side), PictureBox).Image = LoadPicture(SBOptions.Picture("TeamLogo" & Side))
            c("lblGoal" & Side).Text = SBOptions.Text("Goal")
            c("lblPenaltyIndicators" & Side).Text = SBOptions.Text("Penalty")
            c("lblPenaltyTime" & Side).Text = SBOptions.Text("Penalty")
            c("lblPenaltyPlayer" & Side).Text = SBOptions.Text("Player")
            c("lblShotsOnGoal" & Side).Text = SBOptions.Text("ShotsOnGoal")
            For Each Label As String In {"lblGoal", "lblPenaltyIndicators", "lblPenaltyTime", "lblPenaltyPlayer", "lblShotsOnGoal"}
                c(Label & Side).ForeColor = SBOptions.Color("Text")
            Next
            For Place As Integer = 1 To 2
                c("lednPenaltyPlayer" & Side & Place).ForeColor = SBOptions.Color("PenaltyPlayer")
                c("ledtPenaltyTime" & Side & Place).ForeColor = SBOptions.Color("PenaltyTime")
            Next
        Next
        c("lednPeriod").ForeColor = SBOptions.Color("Period")
        c("ledtPeriodTime").ForeColor = SBOptions.Color("PeriodTime")
        c("lblPeriod").Text = SBOptions.Text("PeriodHalf")
        c("lblPeriod").ForeColor = SBOptions.Color("Text")
        DirectCast(c("picScoreboardLogo"), PictureBox).Image = LoadPicture(SBOptions.Picture("ScoreboardLogo"))

        Dim Frame As Highlight = DirectCast(c("MyHighlight"), Highlight)
        Frame.BackColor = SBOptions.Color("SelectedElement")
        Frame.Thickness = CLng(SBOptions.Text("SelectedThickness"))
        Frame.SelectedElement(Nothing)
        ' The texts may have changed; the control screen fits its own on its next resize.
        If Display Is Me AndAlso Not IsNothing(tasTeamNames) Then RefreshFonts()
    End Sub

    ''' <summary>
    ''' A picture from its file without keeping the file open, or Nothing where there is none.
    ''' </summary>
    Private Shared Function LoadPicture(ByVal Path As String) As Image
        If String.IsNullOrEmpty(Path) OrElse Not IO.File.Exists(Path) Then Return Nothing
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Path)))
    End Function

    ''' <summary>
    ''' Shows what each key does, with the keys now set.
    ''' </summary>
    Friend Sub ShowHelp()
        Dim Names As New KeysConverter
        Dim Help As New System.Text.StringBuilder
        For Each Item As String() In KeyPage
            Help.AppendLine(Item(1) & ": " & Names.ConvertToString(SBOptions.Key(Item(0))))
        Next
        Help.AppendLine("0 - 9: enter a number into the selected element")
        Help.AppendLine("Up / Down: raise or lower the selected element by one")
        Help.AppendLine("Left / Right: select the previous or next element")
        Help.AppendLine("F11: full screen on or off")
        MsgBox(Help.ToString(), MsgBoxStyle.Information, "Keys - Hockey Scoreboard Pro")
    End Sub

#End Region

#Region "Display"

    Private Sub tmrClock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        If hPeriodTime.Running AndAlso hPeriodTime.AtEnd Then
            hPeriodTime.Stop()
            ' Penalty time is game time: it stops with the period.
            If hPenaltyClock.Running Then PenaltyClockStartStop()
            PlaySound("EndOfPeriod")
        End If
        If hTimeOut.Running AndAlso hTimeOut.AtEnd Then
            hTimeOut.Stop()
            PlaySound("EndOfTimeOut")
        End If
        CountDownPenalties()
        UpdateDisplays()
    End Sub

    Private Sub hPeriodTime_TimeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hPeriodTime.TimeChanged
        UpdateDisplays()
    End Sub

    ''' <summary>
    ''' Shows the game on both windows. Values that did not change are not drawn again.
    ''' </summary>
    Friend Sub UpdateDisplays()
        For Each f As Form In Displays()
            If f IsNot Me AndAlso f IsNot m_ControllerShown Then
                ' A control screen opened since the last update gets the settings first.
                m_ControllerShown = f
                ApplyOptionsTo(f)
            End If
            Dim c As Control.ControlCollection = f.Controls
            DirectCast(c("lednScoreHome"), LEDNumber).Value = m_ScoreHome
            DirectCast(c("lednScoreVisitor"), LEDNumber).Value = m_ScoreVisitor
            DirectCast(c("lednShotsOnGoalHome"), LEDNumber).Value = m_ShotsHome
            DirectCast(c("lednShotsOnGoalVisitor"), LEDNumber).Value = m_ShotsVisitor
            DirectCast(c("lednPeriod"), LEDNumber).Value = m_Period
            If m_ShowTimeOfDay Then
                c("ledtPeriodTime").Text = Now.ToString("H:mm", Globalization.CultureInfo.InvariantCulture)
            ElseIf hTimeOut.Running Then
                DirectCast(c("ledtPeriodTime"), LEDTime).Time = AsShown(hTimeOut.Time)
            Else
                DirectCast(c("ledtPeriodTime"), LEDTime).Time = ShownPeriodTime()
            End If
            c("lblTimeout").Visible = hTimeOut.Running
            ShowLight(f, "shpGoalHome", m_GoalHome, "GoalLights")
            ShowLight(f, "shpGoalVisitor", m_GoalVisitor, "GoalLights")
            For Each Side As String In {"Home", "Visitor"}
                Dim List As List(Of Penalty) = Penalties(Side = "Home")
                For Place As Integer = 1 To 2
                    Dim Player As LEDNumber = DirectCast(c("lednPenaltyPlayer" & Side & Place), LEDNumber)
                    Dim Time As LEDTime = DirectCast(c("ledtPenaltyTime" & Side & Place), LEDTime)
                    If Place <= List.Count Then
                        Player.Value = List(Place - 1).Player
                        Time.Time = AsShown(List(Place - 1).Time)
                    Else
                        Player.Text = ""
                        Time.Text = ""
                    End If
                    ShowLight(f, "shpPenaltyIndicator" & Side & Place, Place <= List.Count, "PenaltyLights")
                Next
            Next
            If TypeOf f Is frmController Then
                ShowPenaltyList(DirectCast(f, frmController).dgvPenaltyListHome, PenaltiesHome)
                ShowPenaltyList(DirectCast(f, frmController).dgvPenaltyListVisitor, PenaltiesVisitor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A time as the displays show it: whole seconds, rounded up where it counts down, so such a
    ''' clock shows 0:00 only when it has run out.
    ''' </summary>
    Private Shared Function AsShown(ByVal Time As TimeSpan, Optional ByVal CountsUp As Boolean = False) As TimeSpan
        Return TimeSpan.FromSeconds(If(CountsUp, Math.Floor(Time.TotalSeconds), Math.Ceiling(Time.TotalSeconds)))
    End Function

    Private Function ShownPeriodTime() As TimeSpan
        Return AsShown(hPeriodTime.Time, hPeriodTime.CountDirection = TimeKeeper.CountDirectionEnum.Up)
    End Function

    Private Shared Sub ShowLight(ByVal Display As Form, ByVal Name As String, ByVal Lit As Boolean, ByVal ColorName As String)
        Dim Light As Microsoft.VisualBasic.PowerPacks.OvalShape = ShapeOf(Display, Name)
        Dim Wanted As Color = If(Lit, SBOptions.Color(ColorName), SBOptions.Color("NumberBackground"))
        If Light.FillColor <> Wanted Then Light.FillColor = Wanted
    End Sub

    ''' <summary>
    ''' Shows a team's penalties in its list, a row each in order. The selected row stays with its
    ''' penalty when one ahead of it leaves.
    ''' </summary>
    Private Shared Sub ShowPenaltyList(ByVal Grid As DataGridView, ByVal List As List(Of Penalty))
        Dim Selected As Penalty = TryCast(Grid.CurrentRow?.Tag, Penalty)
        Do While Grid.Rows.Count > List.Count
            Grid.Rows.RemoveAt(Grid.Rows.Count - 1)
        Loop
        Do While Grid.Rows.Count < List.Count
            Grid.Rows.Add()
        Loop
        For i As Integer = 0 To List.Count - 1
            Dim Time As TimeSpan = AsShown(List(i).Time)
            Dim Cells() As String = {CStr(List(i).Player), CInt(Math.Floor(Time.TotalMinutes)) & ":" & Time.Seconds.ToString("00")}
            For Col As Integer = 0 To 1
                If Not Cells(Col).Equals(Grid.Rows(i).Cells(Col).Value) Then Grid.Rows(i).Cells(Col).Value = Cells(Col)
            Next
            Grid.Rows(i).Tag = List(i)
        Next
        If List.Contains(Selected) AndAlso Grid.CurrentRow?.Tag IsNot Selected Then Grid.CurrentCell = Grid.Rows(List.IndexOf(Selected)).Cells(0)
    End Sub

#End Region

#Region "Game"

    Friend Sub ScoreHomePlus1()
        m_ScoreHome = Within(m_ScoreHome + 1, MaxScore)
        m_GoalHome = True
        UpdateDisplays()
    End Sub

    Friend Sub ScoreHomeMinus1()
        m_ScoreHome = Within(m_ScoreHome - 1, MaxScore)
        UpdateDisplays()
    End Sub

    Friend Sub ScoreVisitorPlus1()
        m_ScoreVisitor = Within(m_ScoreVisitor + 1, MaxScore)
        m_GoalVisitor = True
        UpdateDisplays()
    End Sub

    Friend Sub ScoreVisitorMinus1()
        m_ScoreVisitor = Within(m_ScoreVisitor - 1, MaxScore)
        UpdateDisplays()
    End Sub

    Friend Sub ShotsOnGoalHomePlus1()
        m_ShotsHome = Within(m_ShotsHome + 1, MaxShots)
        UpdateDisplays()
    End Sub

    Friend Sub ShotsOnGoalHomeMinus1()
        m_ShotsHome = Within(m_ShotsHome - 1, MaxShots)
        UpdateDisplays()
    End Sub

    Friend Sub ShotsOnGoalVisitorPlus1()
        m_ShotsVisitor = Within(m_ShotsVisitor + 1, MaxShots)
        UpdateDisplays()
    End Sub

    Friend Sub ShotsOnGoalVisitorMinus1()
        m_ShotsVisitor = Within(m_ShotsVisitor - 1, MaxShots)
        UpdateDisplays()
    End Sub

    Friend Sub PeriodPlus1()
        m_Period = Within(m_Period + 1, MaxPeriod)
        UpdateDisplays()
    End Sub

    Friend Sub PeriodMinus1()
        m_Period = Within(m_Period - 1, MaxPeriod)
        UpdateDisplays()
    End Sub

    Private Shared Function Within(ByVal Value As Long, ByVal Max As Long) As Long
        Return Math.Max(0, Math.Min(Max, Value))
    End Function

    ''' <summary>Lights the home goal light.</summary>
    Friend Sub GoalLeft()
        m_GoalHome = True
        UpdateDisplays()
    End Sub

    ''' <summary>Lights the visitor goal light.</summary>
    Friend Sub GoalRight()
        m_GoalVisitor = True
        UpdateDisplays()
    End Sub

    Friend Sub GoalNone()
        m_GoalHome = False
        m_GoalVisitor = False
        UpdateDisplays()
    End Sub

    ''' <summary>
    ''' Asks, then sets the game back: scores, shots, lights, penalties and timeout cleared, period
    ''' 1 and the period clock at its start, stopped.
    ''' </summary>
    Friend Sub NewGameWithPrompt()
        If MsgBox("Are you sure you want to start a new game?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Game?") = MsgBoxResult.Yes Then
            m_ScoreHome = 0
            m_ScoreVisitor = 0
            m_ShotsHome = 0
            m_ShotsVisitor = 0
            m_Period = 1
            m_GoalHome = False
            m_GoalVisitor = False
            PenaltiesHome.Clear()
            PenaltiesVisitor.Clear()
            hPenaltyClock.Stop()
            hTimeOut.Stop()
            hPeriodTime.Stop()
            hPeriodTime.Reset()
            UpdateDisplays()
        End If
    End Sub

#End Region

#Region "Clocks"

    Friend Sub PeriodClockStartStop()
        hPeriodTime.StartStop()
        UpdateDisplays()
    End Sub

    ''' <summary>Sets the period clock back to where it starts, running or stopped as it was.</summary>
    Friend Sub PeriodClockReset()
        hPeriodTime.Reset()
    End Sub

    ''' <summary>
    ''' Where the period clock runs, stops it and the penalty clock; else starts them all, unless
    ''' the period clock stands at its end.
    ''' </summary>
    Friend Sub AllClocksStartStop()
        If hPeriodTime.Running Then
            hPeriodTime.Stop()
            If hPenaltyClock.Running Then PenaltyClockStartStop()
        Else
            hPeriodTime.Start()
            If hPeriodTime.Running AndAlso Not hPenaltyClock.Running Then PenaltyClockStartStop()
        End If
        UpdateDisplays()
    End Sub

    ''' <summary>
    ''' Starts a timeout of the timeout length, or ends the one that runs.
    ''' </summary>
    Friend Sub TimeOutPressed()
        If hTimeOut.Running Then
            hTimeOut.Stop()
        Else
            hTimeOut.Reset()
            hTimeOut.Start()
        End If
        UpdateDisplays()
    End Sub

    ''' <summary>
    ''' Switches the period time display between the game and the time of day.
    ''' </summary>
    Friend Sub GameClockSwitch()
        m_ShowTimeOfDay = Not m_ShowTimeOfDay
        UpdateDisplays()
    End Sub

    Friend Sub PenaltyClockStartStop()
        If hPenaltyClock.Running Then
            CountDownPenalties()
            hPenaltyClock.Stop()
        Else
            m_PenaltyClockSeen = hPenaltyClock.Time
            hPenaltyClock.Start()
        End If
    End Sub

    ''' <summary>
    ''' Takes the time the penalty clock ran since it was last seen off each team's first two
    ''' penalties; a penalty that runs out leaves the list and the next moves up.
    ''' </summary>
    Private Sub CountDownPenalties()
        If Not hPenaltyClock.Running Then Exit Sub
        Dim Passed As TimeSpan = hPenaltyClock.Time - m_PenaltyClockSeen
        m_PenaltyClockSeen += Passed
        For Each List As List(Of Penalty) In {PenaltiesHome, PenaltiesVisitor}
            For Place As Integer = Math.Min(2, List.Count) - 1 To 0 Step -1
                ' A penalty entered without its time yet (0:00) waits for it.
                If List(Place).Time > TimeSpan.Zero Then
                    List(Place).Time -= Passed
                    If List(Place).Time <= TimeSpan.Zero Then List.RemoveAt(Place)
                End If
            Next
        Next
    End Sub

#End Region

#Region "Penalties"

    Friend Function Penalties(ByVal Home As Boolean) As List(Of Penalty)
        Return If(Home, PenaltiesHome, PenaltiesVisitor)
    End Function

    ''' <summary>
    ''' Writes a penalty into a team's list: in its place, or at the end where Place is past the
    ''' end (a new penalty).
    ''' </summary>
    Friend Sub PenaltySave(ByVal Home As Boolean, ByVal Place As Integer, ByVal Player As Long, ByVal Time As TimeSpan)
        Dim List As List(Of Penalty) = Penalties(Home)
        If Place < 0 OrElse Place >= List.Count Then
            List.Add(New Penalty)
            Place = List.Count - 1
        End If
        List(Place).Player = Player
        List(Place).Time = Time
        UpdateDisplays()
    End Sub

    Friend Sub PenaltyDelete(ByVal Home As Boolean, ByVal Place As Integer)
        Penalties(Home).RemoveAt(Place)
        UpdateDisplays()
    End Sub

#End Region

#Region "Sounds"

    Friend Sub BuzzerStart()
        If m_Buzzer Is Nothing Then m_Buzzer = PlayLooping("Buzzer")
    End Sub

    Friend Sub BuzzerStop()
        If m_Buzzer IsNot Nothing Then m_Buzzer.Stop()
        m_Buzzer = Nothing
    End Sub

    Friend Sub HornStart()
        If m_Horn Is Nothing Then m_Horn = PlayLooping("Horn")
    End Sub

    Friend Sub HornStop()
        If m_Horn IsNot Nothing Then m_Horn.Stop()
        m_Horn = Nothing
    End Sub

    ''' <summary>
    ''' Plays a sound of the options over and over until it is stopped; Nothing where the option
    ''' holds no sound file.
    ''' </summary>
    Private Shared Function PlayLooping(ByVal Name As String) As Media.SoundPlayer
        If Not IO.File.Exists(SBOptions.Sound(Name)) Then Return Nothing
        Dim Player As New Media.SoundPlayer(SBOptions.Sound(Name))
        Player.PlayLooping()
        Return Player
    End Function

    Private Shared Sub PlaySound(ByVal Name As String)
        If IO.File.Exists(SBOptions.Sound(Name)) Then
            Dim Player As New Media.SoundPlayer(SBOptions.Sound(Name))
            Player.Play()
        End If
    End Sub

#End Region

#Region "Keys and number entry"

    ''' <summary>
    ''' The scoreboard's keys; the control screen passes its keys here too, with itself as the
    ''' sender, so number entry goes to the element selected on that window.
    ''' </summary>
    Friend Sub frmScoreboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Frame As Highlight = DirectCast(DirectCast(sender, Form).Controls("MyHighlight"), Highlight)
        e.SuppressKeyPress = OnKeyPage(e.KeyCode)
        Select Case e.KeyCode
            Case SBOptions.Key("StartStopAllClocks") : AllClocksStartStop()
            Case SBOptions.Key("StartStopPeriodClock") : PeriodClockStartStop()
            Case SBOptions.Key("StartStopPenaltyClock") : PenaltyClockStartStop()
            Case SBOptions.Key("ResetClock") : PeriodClockReset()
            Case SBOptions.Key("GameClockSwitch") : GameClockSwitch()
            Case SBOptions.Key("Buzzer") : BuzzerStart()
            Case SBOptions.Key("Horn") : HornStart()
            Case SBOptions.Key("HomeScorePlus1") : ScoreHomePlus1()
            Case SBOptions.Key("VisitorScorePlus1") : ScoreVisitorPlus1()
            Case SBOptions.Key("PeriodPlus1") : PeriodPlus1()
            Case SBOptions.Key("NewGame") : NewGameWithPrompt()
            Case SBOptions.Key("NoGoal") : GoalNone()
            Case SBOptions.Key("TimeOut") : TimeOutPressed()
            Case SBOptions.Key("Clear") : SetEntry(Frame.SelectedControl, 0)
            Case Keys.D0 To Keys.D9 : EnterDigit(Frame.SelectedControl, e.KeyCode - Keys.D0)
            Case Keys.NumPad0 To Keys.NumPad9 : EnterDigit(Frame.SelectedControl, e.KeyCode - Keys.NumPad0)
            Case Keys.Up : If Frame.SelectedControl IsNot Nothing Then SetEntry(Frame.SelectedControl, EntryValue(Frame.SelectedControl.Name) + 1)
            Case Keys.Down : If Frame.SelectedControl IsNot Nothing Then SetEntry(Frame.SelectedControl, EntryValue(Frame.SelectedControl.Name) - 1)
            Case Keys.Left, Keys.Right : MoveSelection(Frame, If(e.KeyCode = Keys.Right, 1, -1))
            Case Keys.F11
                m_oWindowState.FlipFullScreen()
                MyHighlight.SelectedElement(Nothing)
        End Select
    End Sub

    ''' <summary>Buzzer and horn sound as long as their key is held.</summary>
    Friend Sub frmScoreboard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        e.Handled = OnKeyPage(e.KeyCode)
        Select Case e.KeyCode
            Case SBOptions.Key("Buzzer") : BuzzerStop()
            Case SBOptions.Key("Horn") : HornStop()
        End Select
    End Sub

    ''' <summary>
    ''' True for a key of the key page: such a key is the boards' alone, and a button that has the
    ''' focus does not take it too.
    ''' </summary>
    Private Shared Function OnKeyPage(ByVal Key As Keys) As Boolean
        Return KeyPage.Any(Function(Item) SBOptions.Key(Item(0)) = Key)
    End Function

    Private Sub MoveSelection(ByVal Frame As Highlight, ByVal [Step] As Integer)
        Dim Place As Integer = If(Frame.SelectedControl Is Nothing, If([Step] > 0, -1, 0), Array.IndexOf(EntryOrder, Frame.SelectedControl.Name))
        Place = (Place + [Step] + EntryOrder.Length) Mod EntryOrder.Length
        Frame.SelectedElement(Frame.Parent.Controls(EntryOrder(Place)))
    End Sub

    ''' <summary>
    ''' Shifts a digit into the selected element from the right. A time takes its digits as
    ''' minutes and seconds (1, 2, 3, 0 gives 12:30); a result past the element's maximum starts
    ''' again from the digit.
    ''' </summary>
    Private Sub EnterDigit(ByVal Element As Control, ByVal Digit As Integer)
        If Element Is Nothing Then Exit Sub
        Dim Value As Long = EntryValue(Element.Name)
        If TypeOf Element Is LEDTime Then
            Dim Digits As Long = ((Value \ 60) * 100 + Value Mod 60) * 10 + Digit
            Digits = Digits Mod 10000
            Value = (Digits \ 100) * 60 + Digits Mod 100
            If Digits Mod 100 > 59 OrElse Value > EntryMax(Element) Then Value = Digit
        Else
            Value = (Value * 10 + Digit) Mod CLng(10 ^ CStr(EntryMax(Element)).Length)
            If Value > EntryMax(Element) Then Value = Digit
        End If
        SetEntry(Element, Value)
    End Sub

    ''' <summary>The largest value of an element: its MaxValue, or a time's in seconds.</summary>
    Private Shared Function EntryMax(ByVal Element As Control) As Long
        If TypeOf Element Is LEDTime Then Return DirectCast(Element, LEDTime).Parts(0) * 60 + 59
        Return DirectCast(Element, LEDNumber).MaxValue
    End Function

    ''' <summary>
    ''' The game's value behind an element, a time in whole seconds as shown.
    ''' </summary>
    Private Function EntryValue(ByVal Name As String) As Long
        Select Case Name
            Case "lednScoreHome" : Return m_ScoreHome
            Case "lednScoreVisitor" : Return m_ScoreVisitor
            Case "lednShotsOnGoalHome" : Return m_ShotsHome
            Case "lednShotsOnGoalVisitor" : Return m_ShotsVisitor
            Case "lednPeriod" : Return m_Period
            Case "ledtPeriodTime" : Return CLng(ShownPeriodTime().TotalSeconds)
        End Select
        Dim List As List(Of Penalty) = Penalties(Name.Contains("Home"))
        Dim Place As Integer = CInt(Name.Substring(Name.Length - 1)) - 1
        If Place >= List.Count Then Return 0
        If Name.StartsWith("ledt") Then Return CLng(AsShown(List(Place).Time).TotalSeconds)
        Return List(Place).Player
    End Function

    ''' <summary>
    ''' Sets the game's value behind an element, kept within the element's range. The first penalty
    ''' place that is empty gets a new penalty; the one behind it takes nothing.
    ''' </summary>
    Private Sub SetEntry(ByVal Element As Control, ByVal Value As Long)
        If Element Is Nothing Then Exit Sub
        Value = Within(Value, EntryMax(Element))
        Select Case Element.Name
            Case "lednScoreHome" : m_ScoreHome = Value
            Case "lednScoreVisitor" : m_ScoreVisitor = Value
            Case "lednShotsOnGoalHome" : m_ShotsHome = Value
            Case "lednShotsOnGoalVisitor" : m_ShotsVisitor = Value
            Case "lednPeriod" : m_Period = Value
            Case "ledtPeriodTime" : hPeriodTime.Time = TimeSpan.FromSeconds(Value)
            Case Else
                Dim Home As Boolean = Element.Name.Contains("Home")
                Dim Place As Integer = CInt(Element.Name.Substring(Element.Name.Length - 1)) - 1
                If Place > Penalties(Home).Count Then Exit Sub
                If Place >= Penalties(Home).Count Then PenaltySave(Home, -1, 0, TimeSpan.Zero)
                Place = Math.Min(Place, Penalties(Home).Count - 1)
                If Element.Name.StartsWith("ledt") Then
                    Penalties(Home)(Place).Time = TimeSpan.FromSeconds(Value)
                Else
                    Penalties(Home)(Place).Player = Value
                End If
        End Select
        UpdateDisplays()
    End Sub

#End Region

End Class
