' Serves as the operator's control panel: buttons, shape clicks, mouse presses and keystrokes are
' forwarded to methods of frmScoreboard, which holds the game state, so most handlers here are
' one-line relays. Load records the layout for stretching, loads the saved window state when
' SaveWindowState allows it, and groups labels into TextAutoSize sets. Each resize then
' re-stretches the controls under a RedrawCover, restores the highlight and refreshes those fonts.
' Keys reach the scoreboard's own KeyDown and KeyUp handlers, except F11 and arrows typed into
' input fields. A small penalty editor keeps the team and list place being edited from New Penalty
' or Edit Selected until Save or Delete.
Imports GALRARIX.Common
Imports GALRARIX.Options

Partial Friend Class frmController

    ''' <summary>
    ''' Window name handed to WindowState together with AppName when Load creates it.
    ''' </summary>
    Const cWindowName As String = "Control"
    ''' <summary>
    ''' Created in Load; FormClosed saves it only when it exists.
    ''' </summary>
    Dim m_oWindowState As WindowState
    Dim m_oStretch As Stretch
    ''' <summary>
    ''' Built with the form itself at construction; SizeChanged wraps each stretch between Cover and
    ''' Uncover.
    ''' </summary>
    Dim m_oCover As New RedrawCover(Me)

    ''' <summary>
    ''' All six groups are built together in Load and refreshed after every stretch; only the
    ''' shots-on-goal group is built with True as its first argument.
    ''' </summary>
    Dim tasTeamNames As TextAutoSize
    Dim tasPenaltyIndicators As TextAutoSize
    Dim tasGoals As TextAutoSize
    Dim tasShotsOnGoal As TextAutoSize
    Dim tasPlayerPenalty As TextAutoSize
    Dim tasPeriod As TextAutoSize

#Region "Scoreboard / Game Control"

    Private Sub btnStartStopPeriodClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStopPeriodClock.Click
        frmScoreboard.PeriodClockStartStop()
    End Sub

    Private Sub btnResetClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetClock.Click
        frmScoreboard.PeriodClockReset()
    End Sub

    Private Sub btnSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTime.Click
        ' The period clock takes the selector's time only when Set Time is pressed, not while the
        ' selector is being changed.
        frmScoreboard.hPeriodTime.Time = tsPeriodTime.Time
    End Sub

    Private Sub btnScoreHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomePlus1.Click
        frmScoreboard.ScoreHomePlus1()
    End Sub

    Private Sub btnPeriodPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodPlus1.Click
        frmScoreboard.PeriodPlus1()
    End Sub

    Private Sub btnPeriodMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodMinus1.Click
        frmScoreboard.PeriodMinus1()
    End Sub

    Private Sub btnScoreVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorPlus1.Click
        frmScoreboard.ScoreVisitorPlus1()
    End Sub

#End Region

    ''' <summary>
    ''' Closing may be reached without Load having created the window state, so saving is skipped
    ''' then.
    ''' </summary>
    Private Sub frmController_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If m_oWindowState IsNot Nothing Then
            m_oWindowState.Save()
        End If
    End Sub

    ''' <summary>
    ''' The buzzer sounds for as long as the button is held, started on MouseDown and stopped on
    ''' MouseUp; no Click handler exists, so the keyboard cannot sound it.
    ''' </summary>
    Private Sub btnBuzzer_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseDown
        frmScoreboard.BuzzerStart()
    End Sub

    Private Sub btnBuzzer_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnBuzzer.MouseUp
        frmScoreboard.BuzzerStop()
    End Sub

    Private Sub btnHorn_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseDown
        frmScoreboard.HornStart()
    End Sub

    Private Sub btnHorn_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnHorn.MouseUp
        frmScoreboard.HornStop()
    End Sub

    ''' <summary>
    ''' The closing event args go to the scoreboard, so the scoreboard's CloseScoreboard decides
    ''' what happens to this close.
    ''' </summary>
    Private Sub frmController_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmScoreboard.CloseScoreboard(e)
    End Sub

    ''' <summary>
    ''' The first Select lets Left and Right move the caret in a text box or time field without
    ''' being forwarded to the scoreboard.
    ''' </summary>
    Private Sub frmController_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                If ActiveControlIsInputField() Then Exit Sub
        End Select

        Select Case e.KeyCode

            Case Keys.F11
                ' F11 is never forwarded; it toggles full screen here, and the highlight is
                ' redrawn because the layout changes.
                m_oWindowState.FlipFullScreen()
                'redraw the highlight
                MyHighlight.SelectedElement(Nothing)

            Case Else
                ' Every other key goes to the scoreboard's handler, which may set
                ' SuppressKeyPress; the next line clears that again for input fields.
                frmScoreboard.frmScoreboard_KeyDown(sender, e)
                ' A key typed into a text box or time field still edits it there.
                If ActiveControlIsInputField() Then e.SuppressKeyPress = False

        End Select

    End Sub

    ''' <summary>
    ''' Select Case True takes the first case whose test holds; when no control is active, both
    ''' TypeOf tests are False and the result is False.
    ''' </summary>
    Private Function ActiveControlIsInputField() As Boolean

        Select Case True
            Case TypeOf Me.ActiveControl Is TextBox : Return True
            Case TypeOf Me.ActiveControl Is TimeSelect : Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' KeyUp is forwarded for every key, including F11 and arrows that KeyDown kept back.
    ''' </summary>
    Private Sub frmController_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        frmScoreboard.frmScoreboard_KeyUp(sender, e)
    End Sub

    Private Sub frmController_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'set up stretching
        m_oStretch = New Stretch(Me, Nothing)
        ' Recorded before the window state is loaded, so the properties are captured as the form
        ' stands before any saved size is applied.
        m_oStretch.RecordProps()

        'Window State Control
        m_oWindowState = New WindowState(AppName, cWindowName, Me)
        If SaveWindowState() Then
            ' A resize caused here raises SizeChanged while the TextAutoSize groups are still
            ' Nothing, which is why SizeChanged checks them.
            m_oWindowState.Load()
        End If

        tasTeamNames = New TextAutoSize(False, lblTeamNameHome, lblTeamNameVisitor)
        tasPenaltyIndicators = New TextAutoSize(False, lblPenaltyIndicatorsHome, lblPenaltyIndicatorsVisitor)
        tasGoals = New TextAutoSize(False, lblGoalHome, lblGoalVisitor)
        tasShotsOnGoal = New TextAutoSize(True, lblShotsOnGoalHome, lblShotsOnGoalVisitor)
        ' One group spans four labels: penalty player and penalty time for both teams.
        tasPlayerPenalty = New TextAutoSize(False, lblPenaltyPlayerHome, lblPenaltyPlayerVisitor, lblPenaltyTimeHome, lblPenaltyTimeVisitor)
        tasPeriod = New TextAutoSize(False, lblPeriod)

    End Sub
    ''' <summary>
    ''' SizeChanged can fire before Load creates m_oStretch, and then nothing is done.
    ''' </summary>
    Private Sub frmController_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'call the stretching algorithm
        If Not IsNothing(m_oStretch) Then
            m_oCover.Cover()

            m_oStretch.StretchProps(Nothing)

            m_oCover.Uncover()

            'moving the form may lose the highlight so replace it
            MyHighlight.SelectedElement(Nothing)

            'done stretching the shapes, update the text size
            If Not IsNothing(tasTeamNames) Then
                tasTeamNames.RefreshFont()
                tasPenaltyIndicators.RefreshFont()
                tasGoals.RefreshFont()
                tasShotsOnGoal.RefreshFont()
                tasPlayerPenalty.RefreshFont()
                tasPeriod.RefreshFont()
            End If
        End If
    End Sub

#Region "Scoreboard / Game Control"

    Private Sub shpGoalHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalHome.Click
        ' Clicking a goal shape picks a side with GoalLeft or GoalRight; clicking a goal label
        ' calls GoalNone instead.
        frmScoreboard.GoalLeft()
    End Sub

    Private Sub shpGoalVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpGoalVisitor.Click
        frmScoreboard.GoalRight()
    End Sub

    Private Sub btnStartStopAllClocks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartStopAllClocks.Click
        frmScoreboard.AllClocksStartStop()
    End Sub

    Private Sub shpInner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpInner.Click
        'This is to make the field just off the board not do anything 
        'to clear the highlight, just highlight nothing
        MyHighlight.SelectedElement(Nothing, True)
    End Sub

    Private Sub btnShotsOnGoalHomePlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotsOnGoalHomePlus1.Click
        frmScoreboard.ShotsOnGoalHomePlus1()
    End Sub

    Private Sub btnShotsOnGoalHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotsOnGoalHomeMinus1.Click
        frmScoreboard.ShotsOnGoalHomeMinus1()
    End Sub

    Private Sub btnShotsOnGoalVisitorPlus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotsOnGoalVisitorPlus1.Click
        frmScoreboard.ShotsOnGoalVisitorPlus1()
    End Sub

    Private Sub btnShotsOnGoalVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShotsOnGoalVisitorMinus1.Click
        frmScoreboard.ShotsOnGoalVisitorMinus1()
    End Sub

    Private Sub btnScoreHomeMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreHomeMinus1.Click
        frmScoreboard.ScoreHomeMinus1()
    End Sub

    Private Sub btnScoreVisitorMinus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreVisitorMinus1.Click
        frmScoreboard.ScoreVisitorMinus1()
    End Sub

    Private Sub ArrowKeys_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown, btnScoreVisitorPlus1.PreviewKeyDown, btnStartStopPeriodClock.PreviewKeyDown, btnScoreVisitorMinus1.PreviewKeyDown, btnScoreHomePlus1.PreviewKeyDown, btnSetTime.PreviewKeyDown, btnResetClock.PreviewKeyDown, btnPeriodPlus1.PreviewKeyDown, btnPeriodMinus1.PreviewKeyDown, btnScoreHomeMinus1.PreviewKeyDown, btnExit.PreviewKeyDown, shpGoalHome.PreviewKeyDown, btnStartStopAllClocks.PreviewKeyDown, btnShotsOnGoalVisitorPlus1.PreviewKeyDown, btnShotsOnGoalVisitorMinus1.PreviewKeyDown, btnShotsOnGoalHomeMinus1.PreviewKeyDown, btnShotsOnGoalHomePlus1.PreviewKeyDown, btnPenaltyEditSave.PreviewKeyDown, btnNewPenaltyVisitor.PreviewKeyDown, btnNewPenaltyHome.PreviewKeyDown, btnEditPenaltyVisitor.PreviewKeyDown, btnEditPenaltyHome.PreviewKeyDown, btnDeletePenaltyVisitor.PreviewKeyDown, btnDeletePenaltyHome.PreviewKeyDown, shpOuter.PreviewKeyDown, ShapeContainer1.PreviewKeyDown, shpPenaltyIndicatorHome2.PreviewKeyDown, btnTimeOut.PreviewKeyDown, shpGoalVisitor.PreviewKeyDown, btnOptions.PreviewKeyDown, btnHelp.PreviewKeyDown, shpPenaltyIndicatorHome1.PreviewKeyDown, shpPenaltyIndicatorVisitor2.PreviewKeyDown, shpPenaltyIndicatorVisitor1.PreviewKeyDown, btnBuzzer.PreviewKeyDown, btnHorn.PreviewKeyDown, shpInner.PreviewKeyDown
        ' Arrow keys normally move focus between controls; marking them as input keys on the form,
        ' buttons and shapes lets them arrive as KeyDown for the scoreboard instead.
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                e.IsInputKey = True
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' These controls have no highlight of their own, so entering one clears any highlighted
    ''' display element.
    ''' </summary>
    Private Sub HighlightNothing_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScoreVisitorPlus1.Enter, btnStartStopPeriodClock.Enter, btnScoreVisitorMinus1.Enter, btnScoreHomePlus1.Enter, btnSetTime.Enter, btnResetClock.Enter, btnPeriodPlus1.Enter, btnPeriodMinus1.Enter, btnScoreHomeMinus1.Enter, btnExit.Enter, shpGoalHome.Enter, btnStartStopAllClocks.Enter, btnShotsOnGoalVisitorPlus1.Enter, btnShotsOnGoalVisitorMinus1.Enter, btnShotsOnGoalHomeMinus1.Enter, btnShotsOnGoalHomePlus1.Enter, btnPenaltyEditSave.Enter, btnNewPenaltyVisitor.Enter, btnNewPenaltyHome.Enter, btnEditPenaltyVisitor.Enter, btnEditPenaltyHome.Enter, btnDeletePenaltyVisitor.Enter, btnDeletePenaltyHome.Enter, shpOuter.Enter, ShapeContainer1.Enter, shpPenaltyIndicatorHome2.Enter, tsPeriodTime.Enter, tsPenaltyEditTime.Enter, txtPenaltyEditPlayer.Enter, shpGoalVisitor.Enter, btnTimeOut.Enter, btnOptions.Enter, btnHelp.Enter, shpPenaltyIndicatorHome1.Enter, shpPenaltyIndicatorVisitor2.Enter, shpPenaltyIndicatorVisitor1.Enter, btnBuzzer.Enter, btnHorn.Enter, shpInner.Enter, dgvPenaltyListHome.Enter, dgvPenaltyListVisitor.Enter
        'clicked a control that has no highlight, reset the highligt to nothing
        MyHighlight.SelectNothing()
    End Sub

    Private Sub HighlightElement_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledtPenaltyTimeVisitor2.Enter, ledtPenaltyTimeVisitor1.Enter, lednPenaltyPlayerVisitor2.Enter, lednPenaltyPlayerVisitor1.Enter, lednPeriod.Enter, lednShotsOnGoalVisitor.Enter, ledtPenaltyTimeHome2.Enter, ledtPenaltyTimeHome1.Enter, lednPenaltyPlayerHome2.Enter, lednPenaltyPlayerHome1.Enter, lednShotsOnGoalHome.Enter, lednScoreVisitor.Enter, lednScoreHome.Enter, ledtPeriodTime.Enter
        ' The entered display element itself is passed on, so the highlight follows keyboard focus
        ' among the displays.
        MyHighlight.SelectedElement(sender)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing runs FormClosing, which hands over to the scoreboard, and then FormClosed, which
        ' saves the window state.
        Me.Close()
    End Sub

#End Region  'Scoreboard / Game Control

    Private Sub GoalLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGoalHome.Click, lblGoalVisitor.Click
        frmScoreboard.GoalNone()
    End Sub

#Region "Penalty Editing"

    ''' <summary>
    ''' The penalty that Save writes: the team, and its place in that team's list (-1 for a new
    ''' one). Nothing is being edited until New Penalty or Edit Selected is pressed.
    ''' </summary>
    Const cNoPenaltyEdit As Integer = -2
    Dim m_PenaltyEditHome As Boolean
    Dim m_PenaltyEditPlace As Integer = cNoPenaltyEdit
    ''' <summary>The penalty that Edit Selected loaded, found again by Save wherever it stands then.</summary>
    Dim m_PenaltyEdited As frmScoreboard.Penalty
    ''' <summary>The time that Edit Selected put into the editor.</summary>
    Dim m_PenaltyEditLoaded As TimeSpan

    ''' <summary>
    ''' Save needs New Penalty or Edit Selected first; it checks the player, finds the edited
    ''' penalty's current place, picks the time, hands all to PenaltySave and then ends the edit.
    ''' </summary>
    Private Sub btnPenaltyEditSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPenaltyEditSave.Click
        If m_PenaltyEditPlace = cNoPenaltyEdit Then Exit Sub
        Dim Player As Integer
        ' TryParse fails on empty text, so a new penalty cannot be saved until a player is typed;
        ' "7" passes while "100" and "-3" are refused.
        If Not Integer.TryParse(txtPenaltyEditPlayer.Text, Player) OrElse Player < 0 OrElse Player > 99 Then
            MsgBox("The player must be a number from 0 to 99.", MsgBoxStyle.Exclamation, "Penalty")
            Exit Sub
        End If
        ' A penalty ahead may have run out meanwhile; one that ran out itself is saved as new (-1).
        If m_PenaltyEditPlace >= 0 Then m_PenaltyEditPlace = frmScoreboard.Penalties(m_PenaltyEditHome).IndexOf(m_PenaltyEdited)
        ' A time left as Edit Selected loaded it is the penalty's own, which counted on meanwhile.
        Dim Time As TimeSpan = If(m_PenaltyEditPlace >= 0 AndAlso tsPenaltyEditTime.Time = m_PenaltyEditLoaded, m_PenaltyEdited.Time, tsPenaltyEditTime.Time)
        frmScoreboard.PenaltySave(m_PenaltyEditHome, m_PenaltyEditPlace, Player, Time)
        ' A second Save without New Penalty or Edit Selected returns at the first check and
        ' changes nothing.
        m_PenaltyEditPlace = cNoPenaltyEdit
    End Sub

    ''' <summary>
    ''' A new penalty starts as a minor one, two minutes, with the player still to be entered.
    ''' </summary>
    Private Sub btnNewPenalty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPenaltyHome.Click, btnNewPenaltyVisitor.Click
        ' The button that was clicked picks the team: the home button gives home, the other button
        ' gives visitor.
        m_PenaltyEditHome = sender Is btnNewPenaltyHome
        m_PenaltyEditPlace = -1
        txtPenaltyEditPlayer.Text = ""
        tsPenaltyEditTime.Time = New TimeSpan(0, 2, 0)
        ' The player field is cleared and focused, since Save refuses an empty player.
        txtPenaltyEditPlayer.Focus()
    End Sub

    Private Sub btnEditPenalty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPenaltyHome.Click, btnEditPenaltyVisitor.Click
        Dim Home As Boolean = sender Is btnEditPenaltyHome
        Dim Grid As DataGridView = If(Home, dgvPenaltyListHome, dgvPenaltyListVisitor)
        ' With no selected row nothing changes, and any edit already in progress stays as it was.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        m_PenaltyEditHome = Home
        ' The grid row index is used as the place in that team's Penalties list.
        m_PenaltyEditPlace = Grid.CurrentRow.Index
        m_PenaltyEdited = frmScoreboard.Penalties(Home)(m_PenaltyEditPlace)
        txtPenaltyEditPlayer.Text = CStr(m_PenaltyEdited.Player)
        tsPenaltyEditTime.Time = m_PenaltyEdited.Time
        ' Read back from the time field rather than the penalty, so Save compares the field
        ' against what the field itself showed after loading.
        m_PenaltyEditLoaded = tsPenaltyEditTime.Time
    End Sub

    Private Sub btnDeletePenalty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePenaltyHome.Click, btnDeletePenaltyVisitor.Click
        Dim Home As Boolean = sender Is btnDeletePenaltyHome
        Dim Grid As DataGridView = If(Home, dgvPenaltyListHome, dgvPenaltyListVisitor)
        If Grid.CurrentRow Is Nothing Then Exit Sub
        ' The selected row's index is used as the place to delete in that team's list.
        frmScoreboard.PenaltyDelete(Home, Grid.CurrentRow.Index)
        ' The places behind it have moved up, so an edit in progress ends here.
        m_PenaltyEditPlace = cNoPenaltyEdit
    End Sub

#End Region  'Penalty Editing

    Private Sub btnTimeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeOut.Click
        frmScoreboard.TimeOutPressed()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmScoreboard.ShowHelp()
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmScoreboard.ShowOptions()
    End Sub

    ''' <summary>
    ''' Shapes in ShapeContainer1 are scaled by the same factor first, then the base class scales
    ''' the controls.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As System.Drawing.SizeF, ByVal [specified] As System.Windows.Forms.BoundsSpecified)
        'may not want to do this as far as the shaphes are concerned for the filed portion or the board background portion
        CommonFunctions.ScaleShapes(ShapeContainer1, factor, [specified])
        MyBase.ScaleControl(factor, [specified])
    End Sub

    Private Sub btnGameClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGameClock.Click
        ' Each press calls the scoreboard's game-clock switch; this form keeps no clock state of
        ' its own.
        frmScoreboard.GameClockSwitch()
    End Sub

    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
        ' The scoreboard's method does the prompting, and this form keeps no game state to reset.
        frmScoreboard.NewGameWithPrompt()
    End Sub

End Class
