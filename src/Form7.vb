' A timed question screen whose lives, skips and extra-time counts persist between screens in
' three text files (Lives.txt, Skip.txt, MoreTime.txt) in the working directory. Load copies each
' file's first line into a label and starts the countdown. Each timer tick lowers a progress bar,
' and reaching zero ends the game. Every handler that changes a count writes the new label text
' back to its file at once. The labels hold the counts as text and rely on implicit
' string-to-number conversion, so a file whose first line is not numeric makes the comparisons
' throw.
Imports System.IO
Public Class Form7
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each reader is opened, read for one line and closed before the next file is opened.
        Dim LifeFile, SkipFile, MoreTimeFile As StreamReader
        LifeFile = File.OpenText("Lives.txt")
        lblLiveCount.Text = LifeFile.ReadLine()
        LifeFile.Close()
        SkipFile = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = SkipFile.ReadLine()
        ' A count of zero disables the picture, so it cannot be clicked and push the saved count
        ' below zero.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        SkipFile.Close()
        MoreTimeFile = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = MoreTimeFile.ReadLine()
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        MoreTimeFile.Close()
        ' The label starts at 15 because each label step equals 10 progress-bar units, from a bar
        ' value of 150.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(sender As Object, e As EventArgs) Handles tmrTimer.Tick
        Dim LifeFile, SkipFile, MoreTimeFile As StreamWriter
        ' The label changes only when the value hits a multiple of 10. For example, 10 ticks take
        ' the bar from 150 to 140, which shows "14".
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

        ' On a timeout the saved counts reset to 0 skips, 0 extra time and 1 life. This is the
        ' same reset used when the last life is lost, so the next run starts from these values.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            SkipFile = File.CreateText("Skip.txt")
            MoreTimeFile = File.CreateText("MoreTime.txt")
            LifeFile = File.CreateText("Lives.txt")
            SkipFile.WriteLine("0")
            MoreTimeFile.WriteLine("0")
            LifeFile.WriteLine("1")
            SkipFile.Close()
            MoreTimeFile.Close()
            LifeFile.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(sender As Object, e As EventArgs) Handles picSkip.Click
        Dim SkipFile As StreamWriter
        ' The decremented count is rewritten to Skip.txt before the form closes, so the next read
        ' of that file sees the reduced number.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        SkipFile = File.CreateText("Skip.txt")
        SkipFile.WriteLine(lblRemainingSkips.Text)
        SkipFile.Close()
        Me.Close()
        Form8.Show()
    End Sub
    Private Sub picMoreTime_Click(sender As Object, e As EventArgs) Handles picMoreTime.Click
        Dim MoreTimeFile As StreamWriter
        ' The new count is saved right away, even though this form stays open.
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        MoreTimeFile = File.CreateText("MoreTime.txt")
        MoreTimeFile.WriteLine(lblRemainingMoreTime.Text)
        MoreTimeFile.Close()
        lblTime.Text = "15"
        ' This restores the bar to the full 150 units, matching the "15" label set just above.
        pbTimer.Value = 150
        ' The check is repeated after the decrement so the picture disables itself once the last
        ' use is spent.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub
    Private Sub btnAnswer1_Click(sender As Object, e As EventArgs) Handles btnAnswer1.Click
        Dim LifeFile, SkipFile, MoreTimeFile As StreamWriter
        ' A wrong answer removes one life and saves it while more than one remains. With 1 or
        ' fewer lives, it writes the same reset as a timeout and shows the game-over screen.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            LifeFile = File.CreateText("Lives.txt")
            LifeFile.WriteLine(lblLiveCount.Text)
            LifeFile.Close()
        Else
            SkipFile = File.CreateText("Skip.txt")
            MoreTimeFile = File.CreateText("MoreTime.txt")
            LifeFile = File.CreateText("Lives.txt")
            SkipFile.WriteLine("0")
            MoreTimeFile.WriteLine("0")
            LifeFile.WriteLine("1")
            SkipFile.Close()
            MoreTimeFile.Close()
            LifeFile.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same wrong-answer logic as btnAnswer1.
    ''' </summary>
    Private Sub btnAnswer2_Click(sender As Object, e As EventArgs) Handles btnAnswer2.Click
        Dim LifeFile, SkipFile, MoreTimeFile As StreamWriter
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            LifeFile = File.CreateText("Lives.txt")
            LifeFile.WriteLine(lblLiveCount.Text)
            LifeFile.Close()
        Else
            SkipFile = File.CreateText("Skip.txt")
            MoreTimeFile = File.CreateText("MoreTime.txt")
            LifeFile = File.CreateText("Lives.txt")
            SkipFile.WriteLine("0")
            MoreTimeFile.WriteLine("0")
            LifeFile.WriteLine("1")
            SkipFile.Close()
            MoreTimeFile.Close()
            LifeFile.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This answer leaves lives unchanged, adds one extra-time use, saves it to MoreTime.txt, and
    ''' moves on to Form8.
    ''' </summary>
    Private Sub btnAnswer3_Click(sender As Object, e As EventArgs) Handles btnAnswer3.Click
        Dim moretimefile As StreamWriter
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text + 1
        moretimefile = File.CreateText("MoreTime.txt")
        moretimefile.WriteLine(lblRemainingMoreTime.Text)
        moretimefile.Close()
        Me.Close()
        Form8.Show()
    End Sub
End Class
