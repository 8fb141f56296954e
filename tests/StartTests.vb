Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsWithItsSettings()
        Assert.Equal("Home", SBOptions.Text("TeamNameHome"))
        Dim board = Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmScoreboard
        board.Show()
        Application.DoEvents()
        Assert.True(board.Visible)
        board.Dispose()
    End Sub

End Class
