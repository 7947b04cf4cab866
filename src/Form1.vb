''' <summary>
''' Runs one timed question round, using three one-line text files in the working directory to carry
''' lives, remaining skips and remaining extra-time uses between rounds. Load reads each file into a
''' label, enables the skip and extra-time pictures only when their count is above zero, and starts
''' the timer, whose ticks drain the progress bar. Each action that spends a resource writes the
''' label's new value straight back to its file, so the next load of this form sees it. Running out
''' of time or losing the last life resets the files to zero skips, zero extra time and one life,
''' then opens the game-over form.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim objReaderl As System.IO.StreamReader
        objReaderl = System.IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = objReaderl.ReadLine
        objReaderl.Close()


        Dim objReaderS As System.IO.StreamReader
        objReaderS = System.IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = objReaderS.ReadLine
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        objReaderS.Close()


        Dim objReadert As System.IO.StreamReader
        objReadert = System.IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = objReadert.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        objReadert.Close()


        lblTime.Text = "15"
        tmrTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick lowers the bar by one, and the label drops a unit each time the value lands on a
    ''' multiple of ten, so ten ticks make one shown unit: from 150, the tenth tick reaches 140 and
    ''' shows 14.
    ''' </summary>
    Private Sub tmrTimer_Tick(sender As Object, e As EventArgs) Handles tmrTimer.Tick
        pbTimer.Increment(-1)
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

        ' At zero the round is lost: the files are reset as on losing the last life, this form
        ' closes and the game-over form opens.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim objWriters, objWritert, objWriterl As System.IO.StreamWriter

            objWriters = System.IO.File.CreateText("Skip.txt")
            objWritert = System.IO.File.CreateText("MoreTime.txt")
            objWriterl = System.IO.File.CreateText("Lives.txt")

            objWriters.WriteLine("0")
            objWritert.WriteLine("0")
            objWriterl.WriteLine("1")

            objWriters.Close()
            objWritert.Close()
            objWriterl.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(sender As Object, e As EventArgs) Handles picSkip.Click
        ' Subtracting from the label text converts it to a number, so with 2 skips left the file
        ' gets 1. The picture can be clicked only if Load found a count above zero.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        Dim objWriters As System.IO.StreamWriter

        objWriters = System.IO.File.CreateText("Skip.txt")
        objWriters.WriteLine(lblRemainingSkips.Text)
        objWriters.Close()

        ' The skip ends the round without touching lives, and Form2 is shown next.
        Me.Close()
        Form2.Show()
    End Sub

    Private Sub picMoreTime_Click(sender As Object, e As EventArgs) Handles picMoreTime.Click
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1

        Dim objWritert As System.IO.StreamWriter

        objWritert = System.IO.File.CreateText("MoreTime.txt")

        objWritert.WriteLine(lblRemainingMoreTime.Text)

        objWritert.Close()

        ' These restore the full 150-tick bar and its matching label of 15. The picture is then
        ' disabled once the count just written reaches zero, so going from 1 to 0 blocks further
        ' use this round.
        lblTime.Text = "15"
        pbTimer.Value = 150

        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' With more than one life, one is removed and saved, so 3 becomes 2. At one life or fewer, the
    ''' files are reset to 0 skips, 0 extra time and 1 life, and the game-over form opens.
    ''' </summary>
    Private Sub btnAnswer1_Click(sender As Object, e As EventArgs) Handles btnAnswer1.Click
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim objWriterl As System.IO.StreamWriter

            objWriterl = System.IO.File.CreateText("Lives.txt")

            objWriterl.WriteLine(lblLiveCount.Text)

            objWriterl.Close()
        Else
            Dim objWriters, objWritert, objWriterl As System.IO.StreamWriter

            objWriters = System.IO.File.CreateText("Skip.txt")
            objWritert = System.IO.File.CreateText("MoreTime.txt")
            objWriterl = System.IO.File.CreateText("Lives.txt")

            objWriters.WriteLine("0")
            objWritert.WriteLine("0")
            objWriterl.WriteLine("1")

            objWriters.Close()
            objWritert.Close()
            objWriterl.Close()

            Me.Close()
            frmGameOverScreen.Show()

        End If
    End Sub

    ''' <summary>
    ''' This repeats btnAnswer1's life-loss logic as a separate copy, so a change to one must also
    ''' be made in the other.
    ''' </summary>
    Private Sub btnAnswer2_Click(sender As Object, e As EventArgs) Handles btnAnswer2.Click
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim objWriterl As System.IO.StreamWriter

            objWriterl = System.IO.File.CreateText("Lives.txt")

            objWriterl.WriteLine(lblLiveCount.Text)

            objWriterl.Close()
        Else
            Dim objWriters, objWritert, objWriterl As System.IO.StreamWriter

            objWriters = System.IO.File.CreateText("Skip.txt")
            objWritert = System.IO.File.CreateText("MoreTime.txt")
            objWriterl = System.IO.File.CreateText("Lives.txt")

            objWriters.WriteLine("0")
            objWritert.WriteLine("0")
            objWriterl.WriteLine("1")

            objWriters.Close()
            objWritert.Close()
            objWriterl.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' Moves on to Form2 with no file writes, so lives, skips and extra time carry over unchanged.
    ''' </summary>
    Private Sub btnAnswer3_Click(sender As Object, e As EventArgs) Handles btnAnswer3.Click
        Me.Close()
        Form2.Show()
    End Sub
End Class
