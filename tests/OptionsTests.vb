''' <summary>
''' Tests of the options dialog and of the option store that holds the program's settings. The tests
''' that change options run inside WithOptionsRestored, which snapshots SBOptions, runs the test on
''' the forms' thread, and afterwards copies the snapshot back and deletes the saved registry tree,
''' so one test's saved options do not leak into the next. Saved rebuilds what a restart would load:
''' the snapshot first, then whatever the registry holds. The dialog tests fill in controls, press
''' OK, Cancel, Close or a reset button, and then check SBOptions, the registry and the open board
''' and control windows. The other tests work on the store directly (kinds, defaults, copying, a
''' registry round trip), on the printed key page and on the time selector's limits.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Runs a test of the options dialog on the forms' thread, then puts SBOptions and the saved
    ''' options back. The test gets the options as they were before.
    ''' </summary>
    Private Shared Sub WithOptionsRestored(ByVal Test As Action(Of GALRARIX.Options.OptionStore))
        Dim Before As New GALRARIX.Options.OptionStore
        ' Copy replaces the target's entries with the source's values and defaults, as
        ' StoreKeepsKindsApartAndCopyBringsDefaults checks. Before is therefore a separate store
        ' that the test's changes to SBOptions leave as it was.
        Before.Copy(SBOptions)
        Try
            UI.Run(Sub() Test(Before))
        Finally
            ' The restore is in Finally, so a failed assertion still leaves SBOptions as the next
            ' test expects it.
            SBOptions.Copy(Before)
            ' The False argument makes DeleteSubKeyTree return quietly when nothing was saved, for
            ' example after Cancel.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & AppName, False)
        End Try
    End Sub

    ''' <summary>What a start of the program would load: the options before, then the saved ones.</summary>
    Private Shared Function Saved(ByVal Before As GALRARIX.Options.OptionStore) As GALRARIX.Options.OptionStore
        Saved = New GALRARIX.Options.OptionStore
        Saved.Copy(Before)
        ' Entries the registry does not hold keep Before's values, as the "NotSaved" entry in
        ' StoreSurvivesTheRegistry checks.
        Saved.LoadFromRegistry(AppName)
    End Function

    <Fact>
    Public Sub AfterOkEveryTabsChangeShowsOnBothWindows()
        WithOptionsRestored(
            Sub(Before)
                ' GetTempFileName creates an empty file. Saving an 8 by 8 PNG over it gives the
                ' logo picture box a real image to load.
                Dim Logo As String = IO.Path.GetTempFileName()
                Using Picture As New Bitmap(8, 8)
                    Picture.Save(Logo, Imaging.ImageFormat.Png)
                End Using
                Try
                    Dim b = UI.Board(True)
                    Dim c = UI.Controller()
                    ' The handler is registered before btnOptions is clicked, and that click is
                    ' what opens the dialog the handler fills in and confirms.
                    UI.OnDialog(Sub(Dialog)
                                    Dim f As frmOptions = DirectCast(Dialog, frmOptions)
                                    f.ksHomeScorePlus1.KeyCode = Keys.Q
                                    f.csScores.SelectedColor = Color.Blue
                                    f.udSelectedThickness.Value = 5
                                    f.tsTeamNameHome.Text = "Eagles"
                                    f.psTeamLogoHome.Picture = Logo
                                    f.tsGoal.Text = "Tor"
                                    f.tsPeriodLength.Time = New TimeSpan(0, 15, 0)
                                    ' The enum value is used as the list index, so the list's
                                    ' order has to match the enum's order for the right entry to
                                    ' be selected.
                                    f.dsDigitType.Controls.OfType(Of ComboBox).Single().SelectedIndex = GALRARIX.LED.LEDTypeEnum.Font
                                    f.dirClockDirection.Controls.OfType(Of ComboBox).Single().SelectedIndex = TimeKeeper.CountDirectionEnum.Up
                                    f.btnOk.PerformClick()
                                End Sub)
                    b.btnOptions.PerformClick()
                    For Each Display As Form In {b, c}
                        ' Controls are looked up by name in the form's own Controls, so this only
                        ' finds controls placed directly on each window.
                        Dim e As Control.ControlCollection = Display.Controls
                        Assert.Equal({"Eagles", "Tor"}, {e("lblTeamNameHome").Text, e("lblGoalHome").Text})
                        Assert.Equal(Color.Blue.ToArgb(), e("lednScoreHome").ForeColor.ToArgb())
                        Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, DirectCast(e("ledtPeriodTime"), GALRARIX.LED.LEDTime).DigitType)
                        Assert.NotNull(DirectCast(e("picTeamLogoHome"), PictureBox).Image)
                        Assert.Equal(5L, DirectCast(e("MyHighlight"), GALRARIX.Common.Highlight).Thickness)
                    Next
                    ' The period clock now counts up from 0:00 to the new length.
                    Assert.Equal(New TimeSpan(0, 15, 0), b.hPeriodTime.Length)
                    Assert.Equal(TimeSpan.Zero, b.ledtPeriodTime.Time)
                    ' Q was just assigned to "home score plus one", so one press must raise the
                    ' home score from 0 to 1.
                    UI.Press(b, Keys.Q)
                    Assert.Equal(1L, b.lednScoreHome.Value)
                    b.AllClocksStartStop()
                    UI.Pump(1100)
                    ' About 1.1 seconds of running is expected to show as exactly 0:01 counting
                    ' up.
                    Assert.Equal(New TimeSpan(0, 0, 1), b.ledtPeriodTime.Time)
                    ' Turned round, running or stopped, the clock keeps the game time left.
                    Dim TurnTo = Sub(Direction As TimeKeeper.CountDirectionEnum)
                                     UI.OnDialog(Sub(Dialog)
                                                     DirectCast(Dialog, frmOptions).dirClockDirection.Controls.OfType(Of ComboBox).Single().SelectedIndex = Direction
                                                     DirectCast(Dialog, frmOptions).btnOk.PerformClick()
                                                 End Sub)
                                     b.btnOptions.PerformClick()
                                 End Sub
                    TurnTo(TimeKeeper.CountDirectionEnum.Down)
                    UI.Pump(200)
                    Assert.True(b.hPeriodTime.Running)
                    ' Counting down, the time left is 15:00 minus about 1.3 seconds of running,
                    ' near 14:58.7. The range from 14:55 to 14:59 leaves room for timing slack.
                    Assert.InRange(b.hPeriodTime.Time, New TimeSpan(0, 14, 55), New TimeSpan(0, 14, 59))
                    b.AllClocksStartStop()
                    ' Left is read while the clock is stopped, so it cannot move before the
                    ' direction is turned back.
                    Dim Left As TimeSpan = b.hPeriodTime.Time
                    TurnTo(TimeKeeper.CountDirectionEnum.Up)
                    ' Counting up again, the clock shows the time already used: for example, Left
                    ' = 14:58.7 gives 0:01.3.
                    Assert.Equal(New TimeSpan(0, 15, 0) - Left, b.hPeriodTime.Time)
                Finally
                    ' Closing in Finally keeps a failed test from leaving windows open for the
                    ' next one.
                    UI.CloseAll()
                    IO.File.Delete(Logo)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub OkKeepsAndSavesEveryChange()
        WithOptionsRestored(
            Sub(Before)
                ' The dialog is shown on its own, without a board, and its fields are set straight
                ' through its controls.
                Dim f As New frmOptions
                f.Show()
                f.ksHorn.KeyCode = Keys.Z
                f.csScores.SelectedColor = Color.Blue
                f.udSelectedThickness.Value = 5
                f.tsGoal.Text = "Tor"
                f.psTeamLogoHome.Picture = "logo.png"
                f.ssHorn.Sound = "horn2.wav"
                f.tsPeriodLength.Time = New TimeSpan(0, 15, 30)
                ' The lists are changed with the keyboard: Down is first in each, Up and Font second.
                UI.TypeKeys(f.dirClockDirection.Controls.OfType(Of ComboBox).Single(), Keys.Up)
                UI.TypeKeys(f.dsDigitType.Controls.OfType(Of ComboBox).Single(), Keys.Down)
                ' One click on the checkbox is expected to leave SaveWindowState stored as "0".
                UI.Raise(f.chkSaveWindowState, "OnClick", EventArgs.Empty)
                f.btnOk.PerformClick()
                ' The same checks run on the options in memory and on what a restart would read
                ' back from the registry.
                For Each s As GALRARIX.Options.OptionStore In {SBOptions, Saved(Before)}
                    Assert.Equal(Keys.Z, s.Key("Horn"))
                    Assert.Equal(Color.Blue.ToArgb(), s.Color("Scores").ToArgb())
                    ' The thickness is held as a Text option, so the up-down value 5 is checked as
                    ' the string "5".
                    Assert.Equal("5", s.Text("SelectedThickness"))
                    Assert.Equal("Tor", s.Text("Goal"))
                    Assert.Equal("logo.png", s.Picture("TeamLogoHome"))
                    Assert.Equal("horn2.wav", s.Sound("Horn"))
                    Assert.Equal(New TimeSpan(0, 15, 30), s.Time("PeriodLength"))
                    Assert.Equal(GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Up, s.ClockDirection("ClockDirection"))
                    Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, s.DigitType("DigitType"))
                    Assert.Equal("0", s.Text("SaveWindowState"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelAndCloseChangeNothing()
        WithOptionsRestored(
            Sub(Before)
                Dim f As New frmOptions
                f.Show()
                f.tsGoal.Text = "Cancelled"
                ' Cancel and then a plain Close are each tried on a fresh dialog, and neither may
                ' reach SBOptions or the registry.
                f.btnCancel.PerformClick()
                f = New frmOptions
                f.Show()
                f.tsGoal.Text = "Closed"
                f.Close()
                Assert.Equal(Before.Text("Goal"), SBOptions.Text("Goal"))
                Assert.Equal(Before.Text("Goal"), Saved(Before).Text("Goal"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetButtonsAskFirst()
        WithOptionsRestored(
            Sub(Before)
                Dim f As New frmOptions
                Dim ResetAll = Sub(ByVal Answer As String)
                                   ' Each reset button sits on its own tab, so that tab is
                                   ' selected before the button is clicked.
                                   For Each b As Button In {f.btnResetKeys, f.btnResetColors, f.btnResetAllText}
                                       f.TabControl1.SelectedTab = b.Parent
                                       ' The answer is set before the click, for the confirmation
                                       ' box the reset is expected to show.
                                       UI.Answer(Answer)
                                       b.PerformClick()
                                   Next
                               End Sub
                f.Show()
                f.ksHorn.KeyCode = Keys.Z
                f.csScores.SelectedColor = Color.Blue
                f.tsGoal.Text = "Tor"
                ' Answering "No" must leave the dialog's unsaved edits in place.
                ResetAll("No")
                Assert.Equal(Keys.Z, f.ksHorn.KeyCode)
                Assert.Equal(Color.Blue, f.csScores.SelectedColor)
                Assert.Equal("Tor", f.tsGoal.Text)
                ResetAll("Yes")
                f.btnOk.PerformClick()
                ' The defaults are read from Before because SBOptions was copied from it and
                ' carries the same defaults. The default text of Goal is expected to be "Goal".
                Assert.Equal(Before.KeyDefault("Horn"), SBOptions.Key("Horn"))
                Assert.Equal(Before.ColorDefault("Scores"), SBOptions.Color("Scores"))
                Assert.Equal("Goal", SBOptions.Text("Goal"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAKeyBoxAndPressingAKeyChangesThatKey()
        WithOptionsRestored(
            Sub(Before)
                Dim f As New frmOptions
                f.Show()
                Dim Box As TextBox = f.ksHorn.Controls.OfType(Of TextBox).Single()
                ' Before the box is clicked, a key press must not change the key.
                UI.Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.Q))
                Assert.Equal(Before.Key("Horn"), f.ksHorn.KeyCode)
                UI.Raise(Box, "OnClick", EventArgs.Empty)
                ' The click makes the box active, shown by its BackColorActive colour.
                Assert.Equal(f.ksHorn.BackColorActive, Box.BackColor)
                UI.Raise(Box, "OnKeyDown", New KeyEventArgs(Keys.Tab))
                ' Even Tab, which would normally move the focus, is taken as the new key. After
                ' that the box is expected to leave its active colour.
                Assert.Equal(Keys.Tab, f.ksHorn.KeyCode)
                Assert.NotEqual(f.ksHorn.BackColorActive, Box.BackColor)
                f.btnOk.PerformClick()
                Assert.Equal(Keys.Tab, SBOptions.Key("Horn"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLicenceKeepsTheControlScreenClosed()
        WithOptionsRestored(
            Sub(Before)
                Try
                    ' Saved as shown, the control screen still does not open with the scoreboard.
                    SBOptions.Text("ShowControlScreen") = CStr(CheckState.Checked)
                    UI.Board()
                    Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frmController)
                    Dim o As New frmOptions
                    o.Show()
                    o.chkShowControlScreen.CheckState = CheckState.Unchecked
                    ' The box is cleared and then clicked, and a click would normally toggle it.
                    ' It is expected to stay unchecked.
                    UI.Raise(o.chkShowControlScreen, "OnClick", EventArgs.Empty)
                    Assert.Equal(CheckState.Unchecked, o.chkShowControlScreen.CheckState)
                Finally
                    UI.CloseAll()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintKeysPrintsTheKeyPageLandscape()
        ' The printer's output goes into this temporary file, which is read and deleted after the
        ' forms' thread is done.
        Dim FileName As String = IO.Path.GetTempFileName()
        Dim Client As Size
        UI.Run(Sub()
                   Using f As New frmOptions
                       f.Show()
                       UI.Pump(200)
                       ' Client is captured on the forms' thread and compared with the PostScript
                       ' image size afterwards.
                       Client = f.ClientSize
                       f.PrintDialog1.PrinterSettings.PrintFileName = FileName
                       ' The print dialog is answered with Print to file.
                       UI.OnDialog(Sub(Dialog)
                                       ' The "Print to file" checkbox sits inside a group, so the
                                       ' search goes one level down. The OK button sits on the
                                       ' dialog itself.
                                       For Each Group As Control In Dialog.Controls
                                           For Each ToFile In Group.Controls.OfType(Of CheckBox)().Where(Function(x) x.Text.StartsWith("Print to"))
                                               ToFile.Checked = True
                                           Next
                                       Next
                                       Dialog.Controls.OfType(Of Button)().First(Function(x) x.Text = "OK").PerformClick()
                                   End Sub)
                       f.btnPrintForm.PerformClick()
                   End Using
               End Sub)
        Dim Ps As String = IO.File.ReadAllText(FileName)
        IO.File.Delete(FileName)
        ' Mono writes PostScript: a wide page with one image of the client area, big enough to
        ' hold the controls (a blank capture is about 5 KB).
        Dim Media = Text.RegularExpressions.Regex.Match(Ps, "%%DocumentMedia: \S+ (\d+) (\d+)")
        ' DocumentMedia gives the page width and height in points; a wider than high page, such as
        ' 792 by 612, is landscape.
        Assert.True(CInt(Media.Groups(1).Value) > CInt(Media.Groups(2).Value))
        ' An image matrix of width, 0, 0 and minus height maps exactly the client area's pixels
        ' onto the page, with the rows read from the top.
        Assert.Contains($"/ImageMatrix [ {Client.Width} 0 0 -{Client.Height} ", Ps)
        ' More than 15000 characters rules out a blank capture, which is about 5 KB.
        Assert.True(Ps.Length > 15000)
    End Sub

    <Fact>
    Public Sub StoreKeepsKindsApartAndCopyBringsDefaults()
        Dim s As New GALRARIX.Options.OptionStore
        s.Add(GALRARIX.Options.OptionKind.Color, "ShotsOnGoal", Color.Orange)
        ' The same name under another kind is a separate entry, so setting the Text "ShotsOnGoal"
        ' leaves the Color "ShotsOnGoal" orange.
        s.Add(GALRARIX.Options.OptionKind.Text, "ShotsOnGoal", "Shots On Goal")
        s.Add(GALRARIX.Options.OptionKind.Sound, "Buzzer", "Buzzer.wav")
        s.Add(GALRARIX.Options.OptionKind.Key, "Buzzer", Keys.B)
        s.Text("ShotsOnGoal") = "SOG"
        s.Sound("Buzzer") = "Other.wav"
        Assert.Equal(Color.Orange, s.Color("ShotsOnGoal"))
        Assert.Equal(Keys.B, s.Key("Buzzer"))
        ' "Buzzer" exists only as a Sound and a Key, so asking for it as a Picture throws.
        Assert.Throws(Of KeyNotFoundException)(Function() s.Picture("Buzzer"))
        Dim c As New GALRARIX.Options.OptionStore
        c.Add(GALRARIX.Options.OptionKind.Text, "Old", "x")
        ' Copy brings both the current values and the defaults, and removes c's own entry "Old".
        c.Copy(s)
        Assert.Equal("Other.wav", c.Sound("Buzzer"))
        Assert.Equal("Buzzer.wav", c.SoundDefault("Buzzer"))
        Assert.Throws(Of KeyNotFoundException)(Function() c.Text("Old"))
    End Sub

    ''' <summary>
    ''' Builds one entry of each of the eight kinds, all named "A", with plain values that the
    ''' registry test can tell apart from the saved ones.
    ''' </summary>
    Private Shared Function OneOfEachKind() As GALRARIX.Options.OptionStore
        OneOfEachKind = New GALRARIX.Options.OptionStore
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Text, "A", "text")
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Picture, "A", "")
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Sound, "A", "a.wav")
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Time, "A", TimeSpan.Zero)
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.ClockDirection, "A", GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Down)
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.DigitType, "A", GALRARIX.LED.LEDTypeEnum.Segments)
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Key, "A", Keys.A)
        OneOfEachKind.Add(GALRARIX.Options.OptionKind.Color, "A", Color.White)
    End Function

    <Fact>
    Public Sub StoreSurvivesTheRegistry()
        ' A separate program name keeps the round trip away from the real options' registry key.
        Const TestApp As String = "Hockey Scoreboard Pro Tests"
        Dim Loaded As GALRARIX.Options.OptionStore = OneOfEachKind()
        Dim s As GALRARIX.Options.OptionStore = OneOfEachKind()
        ' The saved values test the round trip: a non-ASCII letter with a comma, a path with a
        ' colon and backslash, an empty string, a time with days, and a colour with alpha 10.
        s.Text("A") = "Ä 1,5"
        s.Picture("A") = "C:\logo.png"
        s.Sound("A") = ""
        s.Time("A") = New TimeSpan(1, 2, 3, 4)
        s.ClockDirection("A") = GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Up
        s.DigitType("A") = GALRARIX.LED.LEDTypeEnum.Font
        s.Key("A") = Keys.Left
        s.Color("A") = Color.FromArgb(10, 20, 30, 40)
        Try
            Loaded.LoadFromRegistry(TestApp)
            ' Loading before anything has been saved keeps the value already in the store.
            Assert.Equal("text", Loaded.Text("A"))
            s.SaveToRegistry(TestApp)
            ' This entry is added after the save, so the registry has no value for it and loading
            ' must keep "kept".
            Loaded.Add(GALRARIX.Options.OptionKind.Text, "NotSaved", "kept")
            Loaded.LoadFromRegistry(TestApp)
            Assert.Equal("Ä 1,5", Loaded.Text("A"))
            Assert.Equal("C:\logo.png", Loaded.Picture("A"))
            Assert.Equal("", Loaded.Sound("A"))
            Assert.Equal(New TimeSpan(1, 2, 3, 4), Loaded.Time("A"))
            Assert.Equal(GALRARIX.Timing.TimeKeeper.CountDirectionEnum.Up, Loaded.ClockDirection("A"))
            Assert.Equal(GALRARIX.LED.LEDTypeEnum.Font, Loaded.DigitType("A"))
            Assert.Equal(Keys.Left, Loaded.Key("A"))
            ' ARGB values are compared because Color equality also compares whether the colour is
            ' a named one.
            Assert.Equal(Color.FromArgb(10, 20, 30, 40).ToArgb(), Loaded.Color("A").ToArgb())
            Assert.Equal("kept", Loaded.Text("NotSaved"))
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & TestApp, False)
        End Try
    End Sub

    <Fact>
    Public Sub TimeSelectKeepsWithinItsMaxima()
        UI.Run(Sub()
                   Using Host As New Form
                       Dim t As New GALRARIX.Options.TimeSelect With {.MaxHours = 0, .MaxMinutes = 19, .MaxSeconds = 59}
                       Dim Raised As Integer = 0
                       AddHandler t.TimeChanged, Sub() Raised += 1
                       Host.Controls.Add(t)
                       Host.Show()
                       Dim Parts = t.Controls.OfType(Of NumericUpDown).ToList()
                       ' MaxHours 0 hides the hours box, while minutes and seconds stay visible.
                       Assert.Equal({False, True, True}, Parts.Select(Function(p) p.Visible))
                       t.Time = New TimeSpan(0, 25, 0)
                       ' 25:00 is beyond what 19 minutes and 59 seconds can show, so the time is
                       ' expected to be capped to 0:19:59.
                       Assert.Equal(New TimeSpan(0, 19, 59), t.Time)
                       t.Time = New TimeSpan(0, 19, 59)
                       ' Setting the same 19:59 again raises no event, so the only event counted
                       ' comes from the first change.
                       Assert.Equal(1, Raised)
                       Parts(2).Value = 30
                       Assert.Equal(New TimeSpan(0, 19, 30), t.Time)
                       ' Changing the seconds box alone raises TimeChanged and sets the seconds to
                       ' 30.
                       Assert.Equal(2, Raised)
                       t.MaxMinutes = 99
                       t.Time = New TimeSpan(1, 30, 0)
                       ' With the hours hidden, 1 h 30 min is expected to be shown as 90 minutes.
                       Assert.Equal(New TimeSpan(0, 90, 0), t.Time)
                       ' What is typed counts before the box loses the focus, within the maximum.
                       Dim Minutes As TextBox = Parts(1).Controls.OfType(Of TextBox).Single()
                       UI.TypeKeys(Minutes, Keys.D2, Keys.D0, Keys.D7)
                       ' Typing 207 is capped to the maximum of 99 minutes while the box still has
                       ' the focus.
                       Assert.Equal(New TimeSpan(0, 99, 0), t.Time)
                   End Using
               End Sub)
    End Sub

End Class
