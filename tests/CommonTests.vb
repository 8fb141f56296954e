''' <summary>
''' Checks how the control screen lays itself out and behaves, through the Stretch, Highlight and
''' TextAutoSize helpers and the designer's auto scaling. Most tests go through WithControlScreen,
''' which shows the scoreboard, then the control screen, pumps messages so both are laid out, and
''' runs the body. Its Finally then tears both forms down, whether or not an assertion failed. Near
''' allows two pixels either way, because stretched positions land on whole pixels. The window-state
''' test changes a shared option and a registry key, and its own Finally puts both back.
''' </summary>
Public Class CommonTests

    ''' <summary>
    ''' Opens the control screen beside the running scoreboard, runs the body and closes both.
    ''' </summary>
    Private Sub WithControlScreen(ByVal Body As Action(Of frmController))
        UI.Run(Sub()
                   ' Both forms are My.Forms default instances, so disposing them in the Finally
                   ' lets the next call get new ones.
                   Dim board = Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmScoreboard
                   board.Show()
                   Dim c = Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmController
                   Try
                       c.Show()
                       UI.Pump()
                       Body(c)
                   Finally
                       ' Answer is set before Close, and a pump follows the Close so that closing
                       ' has finished before the forms are disposed.
                       UI.Answer("Yes")
                       c.Close()
                       UI.Pump()
                       c.Dispose()
                       board.Dispose()
                   End Try
               End Sub)
    End Sub

    Private Sub Near(ByVal Expected As Double, ByVal Actual As Double)
        Assert.InRange(Actual, Expected - 2, Expected + 2)
    End Sub

    <Fact>
    Public Sub ResizingTheControlScreenStretchesItsLayout()
        WithControlScreen(
            Sub(c)
                ' This size is the baseline for the ratios below.
                c.ClientSize = New Size(900, 300)
                Dim Led As Rectangle = c.lednScoreHome.Bounds
                Dim Shape As New Rectangle(c.shpInner.Location, c.shpInner.Size)
                Dim FontSize As Single = c.lblCreatedBy.Font.Size

                ' Width 1.5 times, height half: the font follows the smaller ratio.
                c.ClientSize = New Size(1350, 150)
                ' Going from 900x300 to 1350x150 scales widths by 1.5 and heights by 0.5. An LED
                ' at X 100 with height 40 should move to 150 and shrink to 20, and the font takes
                ' the smaller ratio, 0.5.
                Near(Led.X * 1.5, c.lednScoreHome.Left)
                Near(Led.Height * 0.5, c.lednScoreHome.Height)
                Near(Shape.X * 1.5, c.shpInner.Location.X)
                Near(Shape.Height * 0.5, c.shpInner.Size.Height)
                Assert.InRange(c.lblCreatedBy.Font.Size, FontSize * 0.49, FontSize * 0.51)

                ' A zero size, as when minimized, changes nothing.
                Dim Stretcher As New GALRARIX.Common.Stretch(c, Nothing)
                ' A new Stretch records the current layout, and a zero width must leave every
                ' bound as recorded.
                Stretcher.RecordProps()
                Led = c.lednScoreHome.Bounds
                Stretcher.StretchProps(New Size(0, 300))
                Assert.Equal(Led, c.lednScoreHome.Bounds)
            End Sub)
    End Sub

    <Fact>
    Public Sub F11FlipsTheControlScreenToFullScreenAndBack()
        WithControlScreen(
            Sub(c)
                ' These are not full-screen bounds, so the restore can be compared exactly.
                Dim Before As New Rectangle(30, 40, 500, 300)
                c.Bounds = Before
                Dim Border As FormBorderStyle = c.FormBorderStyle
                ' A 3-pixel frame on the home score LED, so the frame's bounds are the LED's grown
                ' by 3 on each side.
                c.MyHighlight.Thickness = 3
                c.MyHighlight.SelectedElement(c.lednScoreHome)

                UI.Press(c, Keys.F11)
                Assert.Equal(Screen.FromControl(c).Bounds, c.Bounds)
                Assert.Equal(FormBorderStyle.None, c.FormBorderStyle)
                ' The frame follows the element to its stretched place.
                Assert.Equal(Rectangle.Inflate(c.lednScoreHome.Bounds, 3, 3), c.MyHighlight.Bounds)

                UI.Press(c, Keys.F11)
                Assert.Equal(Before, c.Bounds)
                Assert.Equal(Border, c.FormBorderStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheControlScreenComesBackWhereItWasOnlyWhenSaveWindowStateIsOn()
        Dim Saved As New Rectangle(60, 50, 600, 350)
        Try
            ' The option is on for the first two openings, and the second opening must come back
            ' at 60,50 with size 600x350.
            SBOptions.Text("SaveWindowState") = "1"
            ' Full screen when closed still saves the bounds from before.
            WithControlScreen(
                Sub(c)
                    ' F11 follows the bounds, so the form closes while full screen.
                    c.Bounds = Saved
                    UI.Press(c, Keys.F11)
                End Sub)
            WithControlScreen(
                Sub(c)
                    Assert.Equal(Saved, c.Bounds)
                    Assert.NotEqual(FormBorderStyle.None, c.FormBorderStyle)
                End Sub)

            SBOptions.Text("SaveWindowState") = "0"
            ' With the option off, the form must not take the saved size.
            WithControlScreen(Sub(c) Assert.NotEqual(Saved.Size, c.Size))
        Finally
            ' Leaves the option on and removes the stored key; the False argument means no error
            ' if the key is absent.
            SBOptions.Text("SaveWindowState") = "1"
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Hockey Scoreboard Pro\Control", False)
        End Try
    End Sub

    <Fact>
    Public Sub AnLedWithTheFocusGetsTheFrame()
        WithControlScreen(
            Sub(c)
                Dim Frame As GALRARIX.Common.Highlight = c.MyHighlight
                Frame.Thickness = 3
                ' OnEnter is raised directly, so the test does not depend on the window having
                ' focus.
                UI.Raise(c.lednScoreHome, "OnEnter", EventArgs.Empty)
                Assert.True(Frame.Visible)
                Assert.Equal(Rectangle.Inflate(c.lednScoreHome.Bounds, 3, 3), Frame.Bounds)
                ' Just behind the element, so the element covers the middle.
                Assert.Equal(c.Controls.GetChildIndex(c.lednScoreHome) + 1, c.Controls.GetChildIndex(Frame))

                ' Hiding keeps the selection, so the frame comes back on the same element. A zero
                ' proportion hides it too.
                Frame.HideHighlight = True
                Assert.False(Frame.Visible)
                Assert.Same(c.lednScoreHome, Frame.SelectedControl)
                Frame.HideHighlight = False
                Assert.True(Frame.Visible)
                Frame.ThicknessProportion = 0
                Assert.False(Frame.Visible)

                ' Selecting Nothing both clears the selection and hides the frame.
                Frame.SelectedElement(Nothing, True)
                Assert.False(Frame.Visible)
                Assert.Null(Frame.SelectedControl)
            End Sub)
    End Sub

    <Fact>
    Public Sub TextAutoSizeFitsTheLongestTextOfTheGroup()
        UI.Run(Sub()
                   Using Small As New Label With {.Size = New Size(200, 100), .Text = "Goal", .Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)},
                         Large As New Label With {.Size = New Size(200, 100), .Text = "Shots on goal this period"}
                       ' One line: the long text fits, half a point more would not.
                       Dim OneLine As New GALRARIX.Common.TextAutoSize(False, Small, Large)
                       ' Both labels end at one size, the one set by the longest text, and the
                       ' small label keeps its bold style.
                       Dim Size As Single = Large.Font.Size
                       Assert.Equal(Size, Small.Font.Size)
                       Assert.True(Small.Font.Bold)
                       Assert.True(TextRenderer.MeasureText(Large.Text, Large.Font).Width <= 200)
                       Assert.True(TextRenderer.MeasureText(Large.Text, New Font(Large.Font.FontFamily, Size + 0.5F)).Width > 200)

                       ' Wrapped, the long text takes more lines and a larger font.
                       Dim Wrapped As New GALRARIX.Common.TextAutoSize(True, Small, Large)
                       ' Wrapping fits 200-pixel lines into a 100-pixel height, so the font must
                       ' grow by over 30 percent and still fit.
                       Assert.Equal(Large.Font.Size, Small.Font.Size)
                       Assert.True(Large.Font.Size > Size * 1.3)
                       Dim Needed As Size = TextRenderer.MeasureText(Large.Text, Large.Font, New Size(200, Integer.MaxValue), TextFormatFlags.WordBreak)
                       Assert.InRange(Needed.Height, 1, 100)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoScalingScalesTheShapesWithTheControls()
        UI.Run(Sub()
                   Using c As New frmController
                       ' Windows Forms scales the designer's layout to the fonts here; the goal
                       ' light must move and grow with the GOAL label beside it (532 and 640 at design).
                       Dim Factor As Double = c.lblGoalVisitor.Left / 532
                       ' Factor is how far the label moved from its design X of 532. The light, at
                       ' 640 and 50 wide at design, must scale by the same factor within a pixel.
                       ' For example, a factor of 1.25 gives 800 and CInt(62.5) = 62.
                       Assert.InRange(c.shpGoalVisitor.Location.X, CInt(640 * Factor) - 1, CInt(640 * Factor) + 1)
                       Assert.InRange(c.shpGoalVisitor.Size.Width, CInt(50 * Factor) - 1, CInt(50 * Factor) + 1)
                   End Using
               End Sub)
    End Sub

End Class
