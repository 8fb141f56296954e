''' <summary>
''' The start: the program opens the scoreboard with its settings.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsAndKeepsRunning()
        ' An empty, random HOME makes the program start with no saved settings.
        Dim Home As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Home)
        ' Standard error is redirected so that exceptions the program prints can be checked.
        Dim Start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HockeyScoreboardPro.exe") & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Start.EnvironmentVariables("HOME") = Home
        Using Program As Process = Process.Start(Start)
            ' Reading starts before the wait so that a full error pipe cannot block the program.
            Dim Errors As Threading.Tasks.Task(Of String) = Program.StandardError.ReadToEndAsync()
            ' A program that ends within five seconds fails the test, reporting its errors.
            If Program.WaitForExit(5000) Then Assert.Fail("The program ended: " & Errors.Result)
            Program.Kill()
            Program.WaitForExit()
            ' Killing the program ends the stream, so Result completes.
            Assert.DoesNotContain("Exception", Errors.Result)
        End Using
    End Sub

    <Fact>
    Public Sub TheScoreboardOpensWithTheDefaultSettings()
        UI.Run(Sub()
                   Try
                       Dim b = UI.Board()
                       Assert.Equal({"Home", "Visitor", "Period", "Goal"}, {b.lblTeamNameHome.Text, b.lblTeamNameVisitor.Text, b.lblPeriod.Text, b.lblGoalHome.Text})
                       ' Colours are compared as ARGB values, because Color equality also compares
                       ' names.
                       Assert.Equal(Color.FromArgb(64, 64, 64).ToArgb(), b.BackColor.ToArgb())
                       Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb(), b.lednScoreHome.ForeColor.ToArgb())
                       Assert.Equal(New TimeSpan(0, 20, 0), b.ledtPeriodTime.Time)
                       Assert.False(b.hPeriodTime.Running)
                       ' A new game starts in period 1, with the clock stopped at 20 minutes.
                       Assert.Equal(1L, b.lednPeriod.Value)
                   Finally
                       UI.CloseAll()
                   End Try
               End Sub)
    End Sub

End Class
