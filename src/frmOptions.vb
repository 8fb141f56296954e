''' <summary>
''' Shows an options dialog that edits a private working copy of the application's settings rather
''' than the live settings object. On load, the working store is filled from SBOptions. Key and
''' colour selectors are registered with KeyT and ColorT, which are bound to the same store, and the
''' remaining controls are set directly from it. While the dialog is open, each control's change
''' event writes its new value back into that working store. When the form closes with OK, the
''' working store is pushed into SBOptions and saved to the registry under AppName. Any other close
''' leaves SBOptions untouched, so Cancel discards every edit made on the page.
''' </summary>
Friend Class frmOptions

    ''' <summary>
    ''' Working copy of the options for this page only; every handler below reads or writes this
    ''' store, never SBOptions directly.
    ''' </summary>
    Private PageOptionStore As New GALRARIX.Options.OptionStore
    ''' <summary>
    ''' Both transfer helpers are built around PageOptionStore in field initializers, so they
    ''' already share the store by the time Load copies the live settings into it.
    ''' </summary>
    Private KeyT As New GALRARIX.Options.KeyTransfer(PageOptionStore)
    Private ColorT As New GALRARIX.Options.ColorTransfer(PageOptionStore)

    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' DialogResult is set by btnOk or btnCancel before Close, so closing by any other route
        ' keeps whatever result the form already has and normally skips the save.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then 'If the user clicked okay than save the changes
            ' Order matters: SBOptions must receive the page's values before SaveToRegistry, or
            ' the registry would get the old settings.
            SBOptions.Copy(PageOptionStore)
            SBOptions.SaveToRegistry(AppName)
        End If
        Me.Dispose()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must run first, because the LoadFromStore calls and the direct reads below all take
        ' their values from PageOptionStore.
        PageOptionStore.Copy(SBOptions)
        ' Each key selector is paired with the option name it edits; every selector must be
        ' registered before LoadFromStore so that it receives a value.
        KeyT.AddKeySelect(ksStartStopAllClocks, "StartStopAllClocks")
        KeyT.AddKeySelect(ksStartStopPeriodClock, "StartStopPeriodClock")
        KeyT.AddKeySelect(ksStartStopPenaltyClock, "StartStopPenaltyClock")
        KeyT.AddKeySelect(ksResetClock, "ResetClock")
        KeyT.AddKeySelect(ksGameClockSwitch, "GameClockSwitch")
        KeyT.AddKeySelect(ksBuzzer, "Buzzer")
        KeyT.AddKeySelect(ksHorn, "Horn")
        KeyT.AddKeySelect(ksHomeScorePlus1, "HomeScorePlus1")
        KeyT.AddKeySelect(ksVisitorScorePlus1, "VisitorScorePlus1")
        KeyT.AddKeySelect(ksPeriodPlus1, "PeriodPlus1")
        KeyT.AddKeySelect(ksNewGame, "NewGame")
        KeyT.AddKeySelect(ksNoGoal, "NoGoal")
        KeyT.AddKeySelect(ksClear, "Clear")
        KeyT.AddKeySelect(ksTimeOut, "TimeOut")
        ' Fills all the key selectors registered above from the store in one pass.
        KeyT.LoadFromStore("")
        ' Same register-then-load pattern as the keys, for the colour selectors.
        ColorT.AddColorSelect(csFormBackground, "FormBackground")
        ColorT.AddColorSelect(csNumberBackground, "NumberBackground")
        ColorT.AddColorSelect(csPeriod, "Period")
        ColorT.AddColorSelect(csScores, "Scores")
        ColorT.AddColorSelect(csHomeTeam, "HomeTeam")
        ColorT.AddColorSelect(csVisitorTeam, "VisitorTeam")
        ColorT.AddColorSelect(csShotsOnGoal, "ShotsOnGoal")
        ColorT.AddColorSelect(csPenaltyPlayer, "PenaltyPlayer")
        ColorT.AddColorSelect(csPenaltyTime, "PenaltyTime")
        ColorT.AddColorSelect(csText, "Text")
        ColorT.AddColorSelect(csPeriodTime, "PeriodTime")
        ColorT.AddColorSelect(csPenaltyLights, "PenaltyLights")
        ColorT.AddColorSelect(csGoalLights, "GoalLights")
        ColorT.AddColorSelect(csSelectedElement, "SelectedElement")
        ColorT.LoadFromStore("")
        ' The remaining options are pushed into their controls one by one; if setting a control
        ' raises its change event, the handler only writes the value just read back into the
        ' store.
        udSelectedThickness.Value = PageOptionStore.Text("SelectedThickness")
        tsTeamNameHome.Text = PageOptionStore.Text("TeamNameHome")
        tsTeamNameVisitor.Text = PageOptionStore.Text("TeamNameVisitor")
        psTeamLogoHome.Picture = PageOptionStore.Picture("TeamLogoHome")
        psTeamLogoVisitor.Picture = PageOptionStore.Picture("TeamLogoVisitor")
        ssBuzzer.Sound = PageOptionStore.Sound("Buzzer")
        ssHorn.Sound = PageOptionStore.Sound("Horn")
        ssEndOfPeriod.Sound = PageOptionStore.Sound("EndOfPeriod")
        ssEndOfTimeout.Sound = PageOptionStore.Sound("EndOfTimeOut")
        tsGoal.Text = PageOptionStore.Text("Goal")
        tsPenalty.Text = PageOptionStore.Text("Penalty")
        tsShotsOnGoal.Text = PageOptionStore.Text("ShotsOnGoal")
        tsPlayer.Text = PageOptionStore.Text("Player")
        tsPeriodHalf.Text = PageOptionStore.Text("PeriodHalf")
        tsPeriodLength.Time = PageOptionStore.Time("PeriodLength")
        tsTimeOutLength.Time = PageOptionStore.Time("TimeOutLength")
        ' Each of these options goes through its own typed accessor on the store (ClockDirection,
        ' DigitType) rather than Text.
        dirClockDirection.ClockDirectionSetting = PageOptionStore.ClockDirection("ClockDirection")
        ' The check states are kept through the Text accessor and rely on Visual Basic's implicit
        ' conversion between the stored value and CheckState.
        chkShowControlScreen.CheckState = PageOptionStore.Text("ShowControlScreen")
        chkSaveWindowState.CheckState = PageOptionStore.Text("SaveWindowState")
        dsDigitType.DigitTypeSetting = PageOptionStore.DigitType("DigitType")
        psScoreboardLogo.Picture = PageOptionStore.Picture("ScoreboardLogo")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult before Close is what lets FormClosed decide whether to save.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnResetKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetKeys.Click
        Const Query As String = "Are you sure you want to reset all keys?"
        Const Title As String = "Reset All Keys?"
        ' Nothing is reset unless the user answers Yes; the keys are then reloaded from their
        ' defaults through KeyT rather than from the store.
        If MsgBox(Query, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            KeyT.LoadFromDefaults("")
        End If
    End Sub

    Private Sub btnResetColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetColors.Click
        Const Query As String = "Are you sure you want to reset all colors?"
        Const Title As String = "Reset All Colors?"
        If MsgBox(Query, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            ' Colours are reset the same way through ColorT; key and colour changes made on the
            ' page are otherwise handled by the transfer helpers, not by handlers in this form.
            ColorT.LoadFromDefaults("")
        End If
    End Sub

    Private Sub udSelectedThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSelectedThickness.ValueChanged
        ' Stored through the Text accessor even though the control holds a numeric value, so the
        ' value is implicitly converted on the way in and out.
        PageOptionStore.Text("SelectedThickness") = udSelectedThickness.Value
    End Sub

    Private Sub tsTeamNameHome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameHome.TextChanged
        PageOptionStore.Text("TeamNameHome") = tsTeamNameHome.Text
    End Sub

    Private Sub tsTeamNameVisitor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTeamNameVisitor.TextChanged
        PageOptionStore.Text("TeamNameVisitor") = tsTeamNameVisitor.Text
    End Sub

    Private Sub psTeamLogoHome_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoHome.PictureChanged
        ' The picture controls raise their own PictureChanged event carrying the new picture
        ' value, which is stored under the matching option name.
        PageOptionStore.Picture("TeamLogoHome") = NewPicture
    End Sub

    Private Sub psTeamLogoVisitor_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psTeamLogoVisitor.PictureChanged
        PageOptionStore.Picture("TeamLogoVisitor") = NewPicture
    End Sub

    Private Sub ssBuzzer_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssBuzzer.SoundChanged
        ' Each sound control reports its new sound through SoundChanged, and only that handler
        ' writes the store.
        PageOptionStore.Sound("Buzzer") = NewSound
    End Sub

    Private Sub ssEndOfPeriod_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfPeriod.SoundChanged
        PageOptionStore.Sound("EndOfPeriod") = NewSound
    End Sub

    Private Sub ssBuzzer_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssBuzzer.DefaultClicked
        ' Only the control is set here; the store picks up the default only if assigning Sound
        ' raises SoundChanged, which routes it through the handler above.
        ssBuzzer.Sound = PageOptionStore.SoundDefault("Buzzer")
    End Sub

    Private Sub ssEndOfPeriod_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssEndOfPeriod.DefaultClicked
        ssEndOfPeriod.Sound = PageOptionStore.SoundDefault("EndOfPeriod")
    End Sub

    Private Sub dsDigitType_DigitTypeChanged(ByRef sender As GALRARIX.Options.DigitTypeSelect, ByVal NewSetting As GALRARIX.LED.LEDTypeEnum) Handles dsDigitType.DigitTypeChanged
        ' The digit type is stored as the LEDTypeEnum value passed by the selector.
        PageOptionStore.DigitType("DigitType") = NewSetting
    End Sub

    Private Sub tsPeriodLength_TimeChanged(ByRef sender As GALRARIX.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsPeriodLength.TimeChanged
        ' The period length is stored as a TimeSpan through the Time accessor.
        PageOptionStore.Time("PeriodLength") = NewTime
    End Sub

    Private Sub chkShowControlScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowControlScreen.Click
        ' Click arrives after the box has toggled, so Checked here means the user has just tried
        ' to turn the control screen on.
        If chkShowControlScreen.CheckState = CheckState.Checked Then 'If they are trying to show it
            ' If the registration check for this feature returns Disable, the box is forced back
            ' to Unchecked; any other result leaves it checked.
            If MyReg.FeatureEnable(1006, "Control Screen") = GALRARIX.Registration.RegMain.FeatureStateReturn.Disable Then 'Check if the feature is enabled
                chkShowControlScreen.CheckState = CheckState.Unchecked
            End If
        End If
        ' Runs in every case, so the store always gets the final state, including the reverted
        ' Unchecked.
        PageOptionStore.Text("ShowControlScreen") = chkShowControlScreen.CheckState
    End Sub

    Private Sub psScoreboardLogo_PictureChanged(ByRef sender As GALRARIX.Options.PictureSelect, ByVal NewPicture As String) Handles psScoreboardLogo.PictureChanged
        PageOptionStore.Picture("ScoreboardLogo") = NewPicture
    End Sub

    Private Sub ssHorn_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssHorn.DefaultClicked
        ssHorn.Sound = PageOptionStore.SoundDefault("Horn")
    End Sub

    Private Sub ssHorn_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssHorn.SoundChanged
        PageOptionStore.Sound("Horn") = NewSound
    End Sub

    Private Sub dirClockDirection_ClockDirectionChanged(ByRef sender As GALRARIX.Options.ClockDirectionSelect, ByVal NewSetting As GALRARIX.Timing.TimeKeeper.CountDirectionEnum) Handles dirClockDirection.ClockDirectionChanged
        ' The count direction is stored as the enum value passed by the selector, through the
        ' ClockDirection accessor.
        PageOptionStore.ClockDirection("ClockDirection") = NewSetting
    End Sub

    Private Sub btnPrintForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintForm.Click
        ' Any result other than Cancel, not just OK, goes on to print.
        If PrintDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
            ' The chosen printer settings are used, but landscape is then forced regardless of
            ' what the user picked in the dialog.
            PrintForm1.PrinterSettings = Me.PrintDialog1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
            ' Only the client area of this form is printed, without the title bar and borders.
            PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
    End Sub

    Private Sub tsTimeOutLength_TimeChanged(ByRef sender As GALRARIX.Options.TimeSelect, ByVal NewTime As System.TimeSpan) Handles tsTimeOutLength.TimeChanged
        PageOptionStore.Time("TimeOutLength") = NewTime
    End Sub

    Private Sub ssEndOfTimeout_DefaultClicked(ByRef sender As GALRARIX.Options.SoundSelect) Handles ssEndOfTimeout.DefaultClicked
        ' The option name used here, EndOfTimeOut, must match the one used in Load and in the
        ' SoundChanged handler below.
        ssEndOfTimeout.Sound = PageOptionStore.SoundDefault("EndOfTimeOut")
    End Sub

    Private Sub ssEndOfTimeout_SoundChanged(ByRef sender As GALRARIX.Options.SoundSelect, ByVal NewSound As String) Handles ssEndOfTimeout.SoundChanged
        PageOptionStore.Sound("EndOfTimeOut") = NewSound
    End Sub

    Private Sub chkSaveWindowState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveWindowState.Click
        ' Unlike the control screen box, this check has no registration gate and is stored as-is.
        PageOptionStore.Text("SaveWindowState") = chkSaveWindowState.CheckState
    End Sub

    Private Sub btnResetAllText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAllText.Click
        Const Query As String = "Are you sure you want to reset all text?"
        Const Title As String = "Reset All Text?"
        If MsgBox(Query, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then 'If they press yes than
            ' Each assignment raises TextChanged, and the handlers below copy the new text into
            ' the store, so no direct store writes are needed here.
            tsGoal.Text = "Goal" 'reset all text back to normal
            tsPenalty.Text = "Penalty"
            ' The displayed default "Shots On Goal" has spaces, while the option name it is stored
            ' under, ShotsOnGoal, does not.
            tsShotsOnGoal.Text = "Shots On Goal"
            tsPlayer.Text = "Player"
            tsPeriodHalf.Text = "Period"
        End If
    End Sub

    Private Sub tsGoal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGoal.TextChanged
        PageOptionStore.Text("Goal") = tsGoal.Text
    End Sub

    Private Sub tsPenalty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPenalty.TextChanged
        PageOptionStore.Text("Penalty") = tsPenalty.Text
    End Sub

    Private Sub tsShotsOnGoal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsShotsOnGoal.TextChanged
        PageOptionStore.Text("ShotsOnGoal") = tsShotsOnGoal.Text
    End Sub

    Private Sub tsPlayer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPlayer.TextChanged
        PageOptionStore.Text("Player") = tsPlayer.Text
    End Sub

    Private Sub tsPeriodHalf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPeriodHalf.TextChanged
        ' The PeriodHalf option is reset to the text "Period" by the reset-all-text button above.
        PageOptionStore.Text("PeriodHalf") = tsPeriodHalf.Text
    End Sub

End Class
