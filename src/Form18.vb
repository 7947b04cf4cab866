''' <summary>
''' A timed question screen. On load it reads the life count, remaining skips and remaining
''' extra-time uses from three text files, shows them in labels and starts a countdown. The labels
''' themselves hold the counters, so each handler converts the label text to a number, adjusts it
''' and writes the new value back to its file. When the timer runs out, or a life-losing answer is
''' given on the last life, the three files are reset and the game-over form opens. btnAnswer2 or a
''' skip opens the ending screen instead.
''' </summary>
Public Class Form18

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LiveReader As IO.StreamReader
        ' Only the first line of each file is read, and it must hold a number because later
        ' comparisons and arithmetic convert the label text implicitly.
        LiveReader = IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = LiveReader.ReadLine
        LiveReader.Close()

        Dim SkipReader As IO.StreamReader
        SkipReader = IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = SkipReader.ReadLine
        ' The string is converted to a number for the comparison, so a blank or non-numeric line
        ' raises a conversion error here.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        SkipReader.Close()

        Dim MoreTimeReader As IO.StreamReader
        MoreTimeReader = IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = MoreTimeReader.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        MoreTimeReader.Close()

        ' The bar's starting value is not set here. picMoreTime resets it to 150, which matches
        ' this label at ten bar steps per displayed second.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        Dim SkipWriter As IO.StreamWriter
        Dim MoreTimeWriter As IO.StreamWriter
        Dim LiveWriter As IO.StreamWriter
        ' Each tick lowers the bar by one, and ProgressBar clamps it at its minimum. Starting from
        ' 150, the tenth tick reaches 140 and the label below becomes 14.
        pbTimer.Increment(-1)

        ' The label changes only at exact multiples of ten and keeps its last text between them.
        If pbTimer.Value = 140 Then
            lblTime.Text = "14"
        End If
        If pbTimer.Value = 130 Then
            lblTime.Text = "13"
        End If
        If pbTimer.Value = 120 Then
            lblTime.Text = "12"
        End If
        If pbTimer.Value = 110 Then
            lblTime.Text = "11"
        End If
        If pbTimer.Value = 100 Then
            lblTime.Text = "10"
        End If
        If pbTimer.Value = 90 Then
            lblTime.Text = "9"
        End If
        If pbTimer.Value = 80 Then
            lblTime.Text = "8"
        End If
        If pbTimer.Value = 70 Then
            lblTime.Text = "7"
        End If
        If pbTimer.Value = 60 Then
            lblTime.Text = "6"
        End If
        If pbTimer.Value = 50 Then
            lblTime.Text = "5"
        End If
        If pbTimer.Value = 40 Then
            lblTime.Text = "4"
        End If
        If pbTimer.Value = 30 Then
            lblTime.Text = "3"
        End If
        If pbTimer.Value = 20 Then
            lblTime.Text = "2"
        End If
        If pbTimer.Value = 10 Then
            lblTime.Text = "1"
        End If

        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            ' These are the reset values: no skips, no extra time, one life. The life-losing
            ' answer branches write the same values.
            SkipWriter = IO.File.CreateText("Skip.txt")
            MoreTimeWriter = IO.File.CreateText("MoreTime.txt")
            LiveWriter = IO.File.CreateText("Lives.txt")
            SkipWriter.WriteLine("0")
            MoreTimeWriter.WriteLine("0")
            LiveWriter.WriteLine("1")
            SkipWriter.Close()
            MoreTimeWriter.Close()
            LiveWriter.Close()
            ' This form closes before the next form's default instance is shown.
            Me.Close()
            My.Forms.frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        Dim SkipWriter As IO.StreamWriter
        ' The text is decremented numerically, so "2" becomes "1" and is saved. picSkip is enabled
        ' only when the count was above zero at load, and the form closes right after, so each
        ' showing uses at most one skip.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        SkipWriter = IO.File.CreateText("Skip.txt")
        SkipWriter.WriteLine(lblRemainingSkips.Text)
        SkipWriter.Close()
        Me.Close()
        My.Forms.frmEndingScreen.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        Dim MoreTimeWriter As IO.StreamWriter
        ' For example, "1" becomes 0 and is saved. The check below then disables the picture, so
        ' the count cannot go below zero while this form stays open.
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        MoreTimeWriter = IO.File.CreateText("MoreTime.txt")
        MoreTimeWriter.WriteLine(lblRemainingMoreTime.Text)
        MoreTimeWriter.Close()
        lblTime.Text = "15"
        ' Restoring the bar to 150 matches the label's 15 under the tick handler's
        ' ten-steps-per-second scale.
        pbTimer.Value = 150
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        Dim SkipWriter As IO.StreamWriter
        Dim MoreTimeWriter As IO.StreamWriter
        Dim LiveWriter As IO.StreamWriter
        ' With more than one life, one is removed and saved and the form stays open with the
        ' countdown still running. With one life or fewer, the files are reset and the game ends.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            LiveWriter = IO.File.CreateText("Lives.txt")
            LiveWriter.WriteLine(lblLiveCount.Text)
            LiveWriter.Close()
        Else
            SkipWriter = IO.File.CreateText("Skip.txt")
            MoreTimeWriter = IO.File.CreateText("MoreTime.txt")
            LiveWriter = IO.File.CreateText("Lives.txt")
            SkipWriter.WriteLine("0")
            MoreTimeWriter.WriteLine("0")
            LiveWriter.WriteLine("1")
            SkipWriter.Close()
            MoreTimeWriter.Close()
            LiveWriter.Close()
            Me.Close()
            My.Forms.frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        ' Lives, skips and extra-time counts are left unchanged on this path.
        Me.Close()
        My.Forms.frmEndingScreen.Show()
    End Sub

    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        Dim SkipWriter As IO.StreamWriter
        Dim MoreTimeWriter As IO.StreamWriter
        Dim LiveWriter As IO.StreamWriter
        ' This handler behaves the same as btnAnswer1_Click.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            LiveWriter = IO.File.CreateText("Lives.txt")
            LiveWriter.WriteLine(lblLiveCount.Text)
            LiveWriter.Close()
        Else
            SkipWriter = IO.File.CreateText("Skip.txt")
            MoreTimeWriter = IO.File.CreateText("MoreTime.txt")
            LiveWriter = IO.File.CreateText("Lives.txt")
            SkipWriter.WriteLine("0")
            MoreTimeWriter.WriteLine("0")
            LiveWriter.WriteLine("1")
            SkipWriter.Close()
            MoreTimeWriter.Close()
            LiveWriter.Close()
            Me.Close()
            My.Forms.frmGameOverScreen.Show()
        End If

    End Sub
End Class
