''' <summary>
''' Tests the beginner, intermediate and expert mazes (Form3, Form9, Form15) by raising their events
''' through Raise rather than moving a real pointer. Each test then reads Cursor.Position and
''' control state. StartOf repeats MoveToStart's arithmetic, and the two assertion helpers check a
''' wall's warp and where a checkpoint leaves the pointer.
''' </summary>
Public Class MazeTests
    Inherits GameTest

    ''' <summary>Where MoveToStart puts the pointer: Panel1's location offset by (50, 50).</summary>
    Private Shared Function StartOf(maze As Form) As Point
        ' Adding a Size gives the same result as Point.Offset; for Form9, with Panel1 at (-3, 0),
        ' this is client (47, 50) before the conversion to screen coordinates.
        Return maze.PointToScreen(maze.Controls("Panel1").Location + New Size(50, 50))
    End Function

    Private Shared Sub AssertWallSendsBack(maze As Form, wall As Control)
        ' The pointer is first put far from the start, so only the wall's handler can make the
        ' next check pass.
        Cursor.Position = maze.PointToScreen(New Point(700, 100))
        Raise(wall, "MouseEnter")
        Assert.Equal(StartOf(maze), Cursor.Position)
    End Sub

    ''' <summary>The pointer stands within the checkpoint's horizontal span and on no visible wall.</summary>
    Private Shared Sub AssertPointerInColumnOf(maze As Form, checkpoint As Control)
        Dim pointer = Cursor.Position
        Dim span = checkpoint.RectangleToScreen(checkpoint.ClientRectangle)
        ' A rectangle's Right is one past its last column, hence Right - 1 as the upper bound.
        Assert.InRange(pointer.X, span.Left, span.Right - 1)
        For n = 1 To 11
            ' Find with True also searches nested containers, and Single fails if a wall is
            ' missing or has a duplicate name.
            Dim wall = maze.Controls.Find("Label" & n, True).Single()
            Assert.False(wall.Visible AndAlso wall.RectangleToScreen(wall.ClientRectangle).Contains(pointer), wall.Name & " is under the pointer")
        Next
    End Sub

    <Fact>
    Public Sub BeginnerMazeWallsSendBackAndTheSecondFinishOpensQuestion4()
        WriteCounts(0, 0, 1)
        Dim maze = Game.Form3
        maze.Show()
        AssertWallSendsBack(maze, maze.Label6)

        Raise(maze.lblContinue1, "MouseEnter")
        Assert.Equal("JK", maze.lblContinue1.Text)
        Assert.True(maze.lblContinue2.Visible AndAlso maze.lblContinue2.Enabled)
        Assert.Equal(StartOf(maze), Cursor.Position)

        Raise(maze.lblContinue2, "MouseEnter")
        Assert.True(maze.IsDisposed)
        Showing(Of Form4)()
    End Sub

    <Fact>
    Public Sub IntermediateMazeWallsSendBackAndFinishOpensQuestion10()
        WriteCounts(0, 0, 1)
        Dim maze = Game.Form9
        maze.Show()
        Assert.Equal(StartOf(maze), Cursor.Position)
        AssertWallSendsBack(maze, maze.Label6)

        Raise(maze.lblFinish, "MouseEnter")
        Assert.True(maze.IsDisposed)
        Showing(Of Form10)()
    End Sub

    <Fact>
    Public Sub ExpertMazeCheckpointsLeadToFinishWhichOpensQuestion16()
        WriteCounts(0, 0, 1)
        Dim maze = Game.Form15
        maze.Show()
        Dim checkpoints = {"lblContinue", "lblContinue2", "lblContinue3", "lblContinue4", "lblContinue5", "lblContinue6", "lblContinue7"}
        ' Each pass enters checkpoint i and then expects it hidden, checkpoint i+1 shown, wall
        ' Label(i+5) revealed and the pointer in the next checkpoint's column. For i = 0 that is
        ' lblContinue, lblContinue2 and Label5; the last pass, i = 5, ends at lblContinue7 and
        ' Label10.
        For i = 0 To 5
            Raise(maze.Controls.Find(checkpoints(i), True).Single(), "MouseEnter")
            Assert.False(maze.Controls.Find(checkpoints(i), True).Single().Visible)
            Assert.True(maze.Controls.Find(checkpoints(i + 1), True).Single().Visible)
            Assert.True(maze.Controls.Find("Label" & (i + 5), True).Single().Visible)
            AssertPointerInColumnOf(maze, maze.Controls.Find(checkpoints(i + 1), True).Single())
        Next
        Assert.False(maze.lblFinish.Visible)

        Raise(maze.lblContinue7, "MouseEnter")
        Assert.True(maze.lblFinish.Visible)
        ' Reaching the last checkpoint shows the finish and hides Label5 and Label10 again.
        Assert.False(maze.Label5.Visible OrElse maze.Label10.Visible)

        Raise(maze.lblFinish, "MouseEnter")
        Assert.True(maze.IsDisposed)
        Showing(Of Form16)()
    End Sub

    <Fact>
    Public Sub ExpertMazeEndsTheGameAfterNineSeconds()
        Dim maze = Game.Form15
        maze.Show()
        ' 89 ticks leave the label at 1 with no game-over screen; the 90th tick closes the maze.
        For tick = 1 To 89
            Raise(maze.tmrTimer, "Tick")
        Next
        Assert.Equal("1", maze.lblTime.Text)
        Assert.False(IsShowing(Of frmGameOverScreen)())

        Raise(maze.tmrTimer, "Tick")
        Assert.True(maze.IsDisposed)
        Showing(Of frmGameOverScreen)()
    End Sub
End Class
