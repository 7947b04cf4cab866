''' <summary>
''' Tests the question screens Form1 to Form18 through their answer buttons, timers and the skip and
''' more-time pictures. Each step is checked by which screen is visible and by Counts, which reads
''' the three count files as "skips moreTime lives". Every test but the first writes the counts
''' before showing its screen; the first starts from the help screen's Continue, which resets them.
''' </summary>
Public Class QuestionTests
    Inherits GameTest

    <Fact>
    Public Sub RightAnswersLeadFromQuestion1ToTheEndingWithTheirRewards()
        Game.frmHelp.Show()
        ' Continue resets the counts to 0 0 1 and opens Form1, so the rewards checked below start
        ' from nothing.
        Game.frmHelp.btnContinue.PerformClick()
        Showing(Of Form1)().btnAnswer3.PerformClick()
        Raise(Showing(Of Form2)().lblQuestionNo, "Click")
        Dim beginner = Showing(Of Form3)()
        Raise(beginner.lblContinue1, "MouseEnter")
        Raise(beginner.lblContinue2, "MouseEnter")
        Showing(Of Form4)().btnAnswer2.PerformClick()
        ' By the end of Form4 the run has earned one skip. The later checks show a more-time after
        ' Form7, a life after Form10, a second skip after Form13 and a second more-time after
        ' Form16.
        Assert.Equal("1 0 1", Counts())
        Raise(Showing(Of Form5)().Label1, "Click")
        Showing(Of Form6)().btnAnswer2.PerformClick()
        Showing(Of Form7)().btnAnswer3.PerformClick()
        Assert.Equal("1 1 1", Counts())
        Showing(Of Form8)().btnAnswer3.PerformClick()
        Raise(Showing(Of Form9)().lblFinish, "MouseEnter")
        Showing(Of Form10)().btnAnswer1.PerformClick()
        Assert.Equal("1 1 2", Counts())
        Showing(Of Form11)().btnAnswer2.PerformClick()
        Showing(Of Form12)().btnAnswer2.PerformClick()
        Showing(Of Form13)().btnAnswer1.PerformClick()
        Assert.Equal("2 1 2", Counts())
        Showing(Of Form14)().btnAnswer3.PerformClick()
        Dim expert = Showing(Of Form15)()
        ' The expert maze is passed by entering its seven checkpoints in order and then the
        ' finish.
        For Each checkpoint In {expert.lblContinue, expert.lblContinue2, expert.lblContinue3, expert.lblContinue4, expert.lblContinue5, expert.lblContinue6, expert.lblContinue7, expert.lblFinish}
            Raise(checkpoint, "MouseEnter")
        Next
        Showing(Of Form16)().btnAnswer1.PerformClick()
        Assert.Equal("2 2 2", Counts())
        Showing(Of Form17)().btnAnswer3.PerformClick()
        Showing(Of Form18)().btnAnswer2.PerformClick()

        Showing(Of frmEndingScreen)()
        ' The last answers and the ending leave the counts unchanged, and the ending is the only
        ' visible screen.
        Assert.Equal("2 2 2", Counts())
        Assert.Single(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible))
    End Sub

    <Fact>
    Public Sub AWrongAnswerWithTwoLivesCostsOneAndKeepsTheQuestionOpen()
        WriteCounts(0, 0, 2)
        Dim question = Game.Form6
        question.Show()
        question.btnAnswer1.PerformClick()

        ' With two lives a wrong answer takes only one; the label shows the new count and the
        ' question stays open.
        Assert.Equal("0 0 1", Counts())
        Assert.Equal("1", question.lblLiveCount.Text)
        Assert.True(question.Visible)
    End Sub

    <Fact>
    Public Sub AWrongAnswerOnTheLastLifeEndsTheGameAndTheGameOverScreenLeadsToANewGame()
        WriteCounts(2, 3, 1)
        Dim question = Game.Form7
        question.Show()
        question.btnAnswer1.PerformClick()

        ' On the last life the counts go from 2 3 1 back to 0 0 1 and the question is disposed.
        ' The game-over screen then leads through the title and help screens to a new Form1.
        Assert.Equal("0 0 1", Counts())
        Assert.True(question.IsDisposed)
        Showing(Of frmGameOverScreen)().btnBack.PerformClick()
        Assert.False(IsShowing(Of frmGameOverScreen)())
        Showing(Of frmTitleScreen)().btnPlay.PerformClick()
        Showing(Of frmHelp)().btnContinue.PerformClick()
        Showing(Of Form1)()
    End Sub

    <Fact>
    Public Sub WhenTheBarRunsOutTheCountsAreResetAndTheGameIsOver()
        WriteCounts(1, 1, 2)
        Dim question = Game.Form11
        question.Show()
        For tick = 1 To 10
            Raise(question.tmrTimer, "Tick")
        Next
        ' Ten ticks bring the label to 14. The bar runs out only on the 150th tick, which resets
        ' the counts to 0 0 1 and ends the game.
        Assert.Equal("14", question.lblTime.Text)
        For tick = 11 To 149
            Raise(question.tmrTimer, "Tick")
        Next
        Assert.Equal("1 1 2", Counts())
        Assert.False(IsShowing(Of frmGameOverScreen)())

        Raise(question.tmrTimer, "Tick")
        Assert.Equal("0 0 1", Counts())
        Assert.True(question.IsDisposed)
        Showing(Of frmGameOverScreen)()
    End Sub

    <Fact>
    Public Sub ASkipIsSpentToOpenTheNextQuestionAndWithNoneLeftItIsDisabled()
        WriteCounts(1, 0, 1)
        Dim question = Game.Form12
        question.Show()
        Assert.True(question.picSkip.Enabled)
        Raise(question.picSkip, "Click")

        ' Spending the only skip disposes Form12 and leaves Form13 with its skip picture disabled.
        Assert.Equal("0 0 1", Counts())
        Assert.True(question.IsDisposed)
        Assert.False(Showing(Of Form13)().picSkip.Enabled)
    End Sub

    <Fact>
    Public Sub MoreTimeRefillsTheBarAndIsDisabledWhenNoneIsLeft()
        WriteCounts(0, 2, 1)
        Dim question = Game.Form16
        question.Show()
        For tick = 1 To 20
            Raise(question.tmrTimer, "Tick")
        Next
        Raise(question.picMoreTime, "Click")
        ' After 20 ticks one more-time refills the bar to 150 and the label to 15, leaving one
        ' more-time. Spending that last one disables the picture.
        Assert.Equal("0 1 1", Counts())
        Assert.Equal(150, question.pbTimer.Value)
        Assert.Equal("15", question.lblTime.Text)
        Assert.True(question.picMoreTime.Enabled)

        Raise(question.picMoreTime, "Click")
        Assert.Equal("0 0 1", Counts())
        Assert.False(question.picMoreTime.Enabled)
    End Sub

    <Fact>
    Public Sub TheRightAnswerToQuestion18OpensTheEndingWhichLeadsBackToTheTitle()
        WriteCounts(0, 0, 1)
        Dim question = Game.Form18
        question.Show()
        question.btnAnswer2.PerformClick()

        Assert.True(question.IsDisposed)
        Showing(Of frmEndingScreen)().btnBack.PerformClick()
        Assert.False(IsShowing(Of frmEndingScreen)())
        Showing(Of frmTitleScreen)()
    End Sub
End Class
