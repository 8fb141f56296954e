''' <summary>
''' Penalty editing on the control screen, the penalty displays and lights, and the penalty clock.
''' </summary>
Public Class PenaltyTests

    ''' <summary>Saves a penalty through the control screen's New Penalty and Save.</summary>
    Private Shared Sub NewPenalty(ByVal c As frmController, ByVal Home As Boolean, ByVal Player As String, ByVal Time As TimeSpan)
        ' New Penalty opens the edit fields for one team. Without it, Save stores nothing, as
        ' SaveRefusesABadPlayerAndSavesNothingWithoutNewOrEdit checks.
        If Home Then c.btnNewPenaltyHome.PerformClick() Else c.btnNewPenaltyVisitor.PerformClick()
        c.txtPenaltyEditPlayer.Text = Player
        c.tsPenaltyEditTime.Time = Time
        c.btnPenaltyEditSave.PerformClick()
    End Sub

    Private Shared Function Shown(ByVal Display As Form, ByVal Side As String, ByVal Place As Integer) As String
        ' The displays are found by name: side "Home" or "Visitor" and place 1 or 2, for example
        ' "lednPenaltyPlayerHome1".
        Dim Player As LEDNumber = DirectCast(Display.Controls("lednPenaltyPlayer" & Side & Place), LEDNumber)
        Dim Time As LEDTime = DirectCast(Display.Controls("ledtPenaltyTime" & Side & Place), LEDTime)
        ' An empty place returns only the time display's text, which the tests expect to be blank.
        If Player.Text = "" Then Return Time.Text
        ' The backslash escapes the colon in the custom TimeSpan format, so two minutes reads
        ' "2:00" and a full entry reads "12 2:00".
        Return Player.Value & " " & Time.Time.ToString("m\:ss")
    End Function

    Private Shared Function LightOn(ByVal Display As Form, ByVal Name As String) As Boolean
        For Each s In DirectCast(Display.Controls("ShapeContainer1"), Microsoft.VisualBasic.PowerPacks.ShapeContainer).Shapes
            ' A light counts as on when its fill is the PenaltyLights option colour. A shape that
            ' is not found counts as off.
            If s.Name = Name Then Return DirectCast(s, Microsoft.VisualBasic.PowerPacks.OvalShape).FillColor = SBOptions.Color("PenaltyLights")
        Next
        Return False
    End Function

    <Fact>
    Public Sub SavedPenaltiesShowOnBothWindowsWithTheirLights()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       NewPenalty(c, True, "12", New TimeSpan(0, 2, 0))
                       NewPenalty(c, True, "7", New TimeSpan(0, 5, 0))
                       NewPenalty(c, False, "99", New TimeSpan(0, 4, 0))
                       For Each f As Form In {b, c}
                           ' The home penalties fill places 1 and 2 in the order they were saved.
                           ' With only one visitor penalty, the visitor's second place stays blank
                           ' and its light stays off.
                           Assert.Equal({"12 2:00", "7 5:00", "99 4:00", ""}, {Shown(f, "Home", 1), Shown(f, "Home", 2), Shown(f, "Visitor", 1), Shown(f, "Visitor", 2)})
                           Assert.Equal({True, True, True, False}, {LightOn(f, "shpPenaltyIndicatorHome1"), LightOn(f, "shpPenaltyIndicatorHome2"), LightOn(f, "shpPenaltyIndicatorVisitor1"), LightOn(f, "shpPenaltyIndicatorVisitor2")})
                       Next
                       ' Each saved penalty is a list row with the player in the first cell and
                       ' the time, as text, in the second.
                       Assert.Equal({"12", "2:00", "7", "5:00"}, {c.dgvPenaltyListHome.Rows(0).Cells(0).Value, c.dgvPenaltyListHome.Rows(0).Cells(1).Value, c.dgvPenaltyListHome.Rows(1).Cells(0).Value, c.dgvPenaltyListHome.Rows(1).Cells(1).Value})
                       Assert.Equal(1, c.dgvPenaltyListVisitor.Rows.Count)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PenaltyClockCountsTheFirstTwoDownAndARunOutOneLeaves()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       NewPenalty(c, True, "1", New TimeSpan(0, 0, 1))
                       NewPenalty(c, True, "2", New TimeSpan(0, 2, 0))
                       NewPenalty(c, True, "3", New TimeSpan(0, 2, 0))
                       UI.Press(b, SBOptions.Key("StartStopPenaltyClock"))
                       UI.Pump(1400)
                       ' The penalty clock runs for about 1.4 seconds. The 1-second penalty runs
                       ' out during that time, and the third one only starts counting once it
                       ' moves up to place 2.
                       UI.Press(b, SBOptions.Key("StartStopPenaltyClock"))
                       ' The first ran out and left; the second counted and moved up; the third
                       ' waited, and counts only since it moved up.
                       Assert.Equal({2L, 3L}, b.PenaltiesHome.Select(Function(p) p.Player).ToArray())
                       ' The second penalty counted the whole run: 120 - 1.4 = 118.6 seconds,
                       ' inside 118 to 119.
                       Assert.InRange(b.PenaltiesHome(0).Time.TotalSeconds, 118, 119)
                       ' The third penalty counted only about 0.4 seconds, leaving near 119.6, so
                       ' it must be at least 0.8 seconds above the second.
                       Assert.InRange(b.PenaltiesHome(1).Time.TotalSeconds, b.PenaltiesHome(0).Time.TotalSeconds + 0.8, 119.9)
                       Assert.Equal("2 1:59", Shown(c, "Home", 1))
                       Assert.Equal(2, c.dgvPenaltyListHome.Rows.Count)
                       Dim Stopped As TimeSpan = b.PenaltiesHome(0).Time
                       UI.Pump(300)
                       ' Once the penalty clock is stopped, 300 ms of pumping must not change the
                       ' time.
                       Assert.Equal(Stopped, b.PenaltiesHome(0).Time)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EditSelectedAndDeleteSelected()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       NewPenalty(c, False, "4", New TimeSpan(0, 2, 0))
                       NewPenalty(c, False, "5", New TimeSpan(0, 2, 0))
                       NewPenalty(c, False, "6", New TimeSpan(0, 2, 0))
                       ' Arrows in a list move its rows, not the element that was selected before.
                       c.MyHighlight.SelectedElement(c.lednScoreVisitor)
                       UI.TypeKeys(c.dgvPenaltyListVisitor, Keys.Up)
                       Assert.Equal(0L, b.lednScoreVisitor.Value)
                       c.dgvPenaltyListVisitor.CurrentCell = c.dgvPenaltyListVisitor.Rows(1).Cells(0)
                       c.btnEditPenaltyVisitor.PerformClick()
                       ' Row 1 holds the second penalty saved, player 5. TimeSpan.ToString writes
                       ' two minutes as "00:02:00".
                       Assert.Equal({"5", "00:02:00"}, {c.txtPenaltyEditPlayer.Text, c.tsPenaltyEditTime.Time.ToString()})
                       c.txtPenaltyEditPlayer.Text = "55"
                       c.tsPenaltyEditTime.Time = New TimeSpan(0, 10, 0)
                       c.btnPenaltyEditSave.PerformClick()
                       ' The edited penalty keeps its place: it is still second, now showing
                       ' player 55 with 10:00.
                       Assert.Equal("55 10:00", Shown(b, "Visitor", 2))
                       c.dgvPenaltyListVisitor.CurrentCell = c.dgvPenaltyListVisitor.Rows(0).Cells(0)
                       c.btnDeletePenaltyVisitor.PerformClick()
                       ' Deleting row 0 removes player 4, so 55 moves up to place 1.
                       Assert.Equal({55L, 6L}, b.PenaltiesVisitor.Select(Function(p) p.Player).ToArray())
                       Assert.Equal("55 10:00", Shown(c, "Visitor", 1))
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub KeysTypedIntoThePlayerBoxEditItAndSpaceOnSaveIsTheClocks()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       c.btnNewPenaltyHome.PerformClick()
                       ' The Clear key erases the "12" typed so far, and the 7 after it leaves
                       ' "17". New Penalty is expected to give the time 2:00.
                       UI.TypeKeys(c.txtPenaltyEditPlayer, Keys.D1, Keys.D2, SBOptions.Key("Clear"), Keys.D7)
                       c.btnPenaltyEditSave.PerformClick()
                       Assert.Equal({"17 2:00", "17 2:00"}, {Shown(b, "Home", 1), Shown(c, "Home", 1)})
                       ' A key of the key page on a focused button is the boards' alone.
                       c.btnNewPenaltyHome.PerformClick()
                       c.txtPenaltyEditPlayer.Text = "3"
                       ' The start/stop key pressed on the focused Save button starts the clocks.
                       ' Only one penalty then exists, which shows the key did not also press
                       ' Save.
                       UI.TypeKeys(c.btnPenaltyEditSave, SBOptions.Key("StartStopAllClocks"))
                       Assert.True(b.hPeriodTime.Running)
                       Assert.Single(b.PenaltiesHome)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedPenaltyWhereverItNowStands()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       NewPenalty(c, True, "4", New TimeSpan(0, 0, 1))
                       NewPenalty(c, True, "7", New TimeSpan(0, 2, 0))
                       NewPenalty(c, True, "9", New TimeSpan(0, 0, 2))
                       c.dgvPenaltyListHome.CurrentCell = c.dgvPenaltyListHome.Rows(1).Cells(0)
                       c.btnEditPenaltyHome.PerformClick()
                       b.PenaltyClockStartStop()
                       ' The clock runs for about 1.3 seconds while player 7, in row 1, is being
                       ' edited. Player 4's 1 second runs out in that time.
                       UI.Pump(1300)
                       ' 4 ran out and 7 moved up: the edit still writes 7, and its time ran on.
                       c.txtPenaltyEditPlayer.Text = "8"
                       c.btnPenaltyEditSave.PerformClick()
                       Assert.Equal({8L, 9L}, b.PenaltiesHome.Select(Function(p) p.Player).ToArray())
                       ' Player 7 counted the whole 1.3 seconds from place 2, leaving about 118.7
                       ' seconds.
                       Assert.InRange(b.PenaltiesHome(0).Time.TotalSeconds, 118, 119.5)
                       ' The selected row moved up with it: Delete Selected takes it.
                       c.btnDeletePenaltyHome.PerformClick()
                       Assert.Equal({9L}, b.PenaltiesHome.Select(Function(p) p.Player).ToArray())
                       ' A penalty that ran out while it was edited is saved as a new one.
                       c.dgvPenaltyListHome.CurrentCell = c.dgvPenaltyListHome.Rows(0).Cells(0)
                       c.btnEditPenaltyHome.PerformClick()
                       UI.Pump(2000)
                       c.btnPenaltyEditSave.PerformClick()
                       ' The run-out 9 left, and the save added a 9 again, so the list holds a
                       ' single 9.
                       Assert.Equal({9L}, b.PenaltiesHome.Select(Function(p) p.Player).ToArray())
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveRefusesABadPlayerAndSavesNothingWithoutNewOrEdit()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board(True)
                       Dim c = UI.Controller()
                       c.txtPenaltyEditPlayer.Text = "8"
                       c.btnPenaltyEditSave.PerformClick()
                       ' Save without New Penalty or Edit stores nothing.
                       Assert.Empty(b.PenaltiesHome)
                       c.btnNewPenaltyHome.PerformClick()
                       c.txtPenaltyEditPlayer.Text = "x"
                       ' The answer "OK" is set before the click, and Said returns the text of the
                       ' message box that was shown.
                       Dim Said = UI.Answer("OK")
                       c.btnPenaltyEditSave.PerformClick()
                       ' The player "x" is refused with a message naming the range 0 to 99, and
                       ' nothing is stored.
                       Assert.Contains("0 to 99", Said())
                       Assert.Empty(b.PenaltiesHome)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberEntryIntoAPenaltySetsIt()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       ' The second place takes nothing while the first is empty.
                       b.MyHighlight.SelectedElement(b.lednPenaltyPlayerHome2)
                       UI.Press(b, Keys.D1)
                       ' A digit typed into place 2 while place 1 is empty adds no penalty.
                       Assert.Empty(b.PenaltiesHome)
                       b.PenaltyClockStartStop()
                       b.MyHighlight.SelectedElement(b.lednPenaltyPlayerHome1)
                       UI.Press(b, Keys.D2)
                       UI.Press(b, Keys.D3)
                       ' Entered without its time yet, the running penalty clock leaves it waiting.
                       UI.Pump(300)
                       ' The penalty clock is running, yet a player entered with a time of 0:00 is
                       ' kept and not removed as run out.
                       Assert.Equal("23 0:00", Shown(b, "Home", 1))
                       b.MyHighlight.SelectedElement(b.ledtPenaltyTimeHome1)
                       For Each Key As Keys In {Keys.D2, Keys.D0, Keys.D0}
                           UI.Press(b, Key)
                       Next
                       ' Typing 2, 0, 0 into the time gives 2:00. The running clock may already
                       ' have taken up to a second from it.
                       Assert.InRange(b.PenaltiesHome(0).Time.TotalSeconds, 119, 120)
                       Assert.Equal(1, b.PenaltiesHome.Count)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

End Class
