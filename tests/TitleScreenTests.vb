''' <summary>
''' Tests the title screen and the screens it opens. The first test runs the built program under
''' mono and looks for its window through xdotool. The others drive the game's default form
''' instances directly.
''' </summary>
Public Class TitleScreenTests
    Inherits GameTest

    <Fact>
    Public Sub TheBuiltProgramOpensItsTitleScreenAndKeepsRunning()
        Dim before = TitleWindows()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IQIntegrated.exe")
        ' The working directory is the test's own folder, so count files the program writes land
        ' there and are deleted with it.
        Using game = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.WorkingDirectory = Folder, .UseShellExecute = False})
            Try
                Dim found = False
                ' Polls up to 60 times at 500 ms, about 30 seconds, counting only windows absent
                ' before the start and stopping early if the program exits.
                For attempt = 1 To 60
                    found = TitleWindows().Except(before).Any()
                    If found OrElse game.HasExited Then Exit For
                    Threading.Thread.Sleep(500)
                Next
                Assert.True(found, "no new window titled ""IQ Integrated | Menu"" appeared")
                ' A further second must pass with the program still running, so a crash just after
                ' the window appears still fails the test.
                Threading.Thread.Sleep(1000)
                Assert.False(game.HasExited)
            Finally
                ' Runs even when an assertion fails, so the program never outlives the test.
                If Not game.HasExited Then game.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>The X window ids titled "IQ Integrated | Menu" on the test's display.</summary>
    Private Shared Function TitleWindows() As String()
        ' xdotool's --name takes a regular expression, so the pipe is escaped and the pattern is
        ' anchored to match the whole title.
        Using search = Process.Start(New ProcessStartInfo("xdotool", "search --name ""^IQ Integrated \| Menu$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' The output is read in full before WaitForExit, so a full pipe cannot block the child
            ' process.
            Dim ids = search.StandardOutput.ReadToEnd()
            search.WaitForExit()
            ' xdotool prints one id per line; dropping empty entries turns no output into an empty
            ' array.
            Return ids.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub PlayOpensTheHelpScreenAndBackReturnsToTheTitle()
        Game.frmTitleScreen.Show()
        Game.frmTitleScreen.btnPlay.PerformClick()
        Assert.False(IsShowing(Of frmTitleScreen)())

        Showing(Of frmHelp)().btnBack.PerformClick()
        Assert.False(IsShowing(Of frmHelp)())
        Assert.True(IsShowing(Of frmTitleScreen)())
    End Sub

    <Fact>
    Public Sub ContinueOnTheHelpScreenResetsTheCountsAndOpensQuestion1()
        ' Continue resets counts of 3 3 3 to 0 0 1, and Form1 shows the single life.
        WriteCounts(3, 3, 3)
        Game.frmHelp.Show()
        Game.frmHelp.btnContinue.PerformClick()

        Assert.Equal("0 0 1", Counts())
        Assert.Equal("1", Showing(Of Form1)().lblLiveCount.Text)
        Assert.False(IsShowing(Of frmHelp)())
    End Sub

    <Fact>
    Public Sub ATrollFaceRenamesTheTitleAndDisablesQuit()
        Dim title = Game.frmTitleScreen
        title.Show()
        ' The first troll face renames the title and disables Quit; the second sets the two words
        ' the other way round.
        Raise(title.picTrollFace1, "Click")
        Assert.Equal("TROLLS INTEGRATED", title.lblTitle.Text)
        Assert.False(title.btnQuit.Enabled)

        Raise(title.picTrollFace2, "Click")
        Assert.Equal("INTEGRATED TROLLS", title.lblTitle.Text)
    End Sub

    <Fact>
    Public Sub CreditsOpensTheCreditsScreenAndBackReturnsToTheTitle()
        Game.frmTitleScreen.Show()
        Game.frmTitleScreen.btnCredits.PerformClick()
        Assert.False(IsShowing(Of frmTitleScreen)())

        Showing(Of frmCreditsScreen)().btnBack.PerformClick()
        Assert.False(IsShowing(Of frmCreditsScreen)())
        Assert.True(IsShowing(Of frmTitleScreen)())
    End Sub
End Class
