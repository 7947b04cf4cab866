' Runs one question screen with a 15-second countdown, backed by three text files holding counts
' of lives, skips and extra time. Load copies each file's first line into a label, and those
' labels then act as the live counters that the click handlers decrement and write back. Running
' out of time, or a wrong answer on the last life, rewrites the files to 0 skips, 0 extra time and
' 1 life, then opens frmGameOverScreen. btnAnswer3 or a skip opens Form9 instead.
Imports System.IO
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim livesReader As StreamReader = File.OpenText("Lives.txt")
        lblLiveCount.Text = livesReader.ReadLine
        livesReader.Close()

        Dim skipReader As StreamReader = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = skipReader.ReadLine
        ' Label text is compared as a number through implicit conversion, so the file's first line
        ' must be numeric; for example, "2" enables the skip picture and "0" disables it.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        skipReader.Close()

        Dim moreTimeReader As StreamReader = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = moreTimeReader.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        moreTimeReader.Close()

        ' Each tick lowers pbTimer by one, and lblTime changes only at multiples of ten, so one
        ' displayed second lasts ten ticks; 15 matches the 150 that picMoreTime_Click restores.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        pbTimer.Increment(-1)
        ' Values between the multiples of ten match no check, so the label keeps its last number;
        ' at 135 it still reads 14 until the bar reaches 130.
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
        ' At zero the game ends, using the same file reset that the answer buttons do on the last
        ' life.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim skip As StreamWriter = File.CreateText("Skip.txt")
            Dim moretime As StreamWriter = File.CreateText("MoreTime.txt")
            Dim live As StreamWriter = File.CreateText("Lives.txt")
            skip.WriteLine("0")
            moretime.WriteLine("0")
            live.WriteLine("1")
            skip.Close()
            moretime.Close()
            live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        ' Subtraction turns the text into a number and the result back into text; the new count is
        ' saved before closing, so the next Load of this form reads it from Skip.txt.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        Dim writer As StreamWriter = File.CreateText("Skip.txt")
        writer.WriteLine(lblRemainingSkips.Text)
        writer.Close()
        Me.Close()
        Form9.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        Dim writer As StreamWriter = File.CreateText("MoreTime.txt")
        writer.WriteLine(lblRemainingMoreTime.Text)
        writer.Close()
        lblTime.Text = "15"
        ' Restoring 150 and "15" restarts the full countdown while the timer keeps running; once
        ' the count drops from 1 to 0 the picture is disabled.
        pbTimer.Value = 150
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        ' With more than one life, a wrong answer costs one life and saves it; on the last life it
        ' ends the game instead, so this branch never writes Lives.txt below 1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim writer As StreamWriter = File.CreateText("Lives.txt")
            writer.WriteLine(lblLiveCount.Text)
            writer.Close()
        Else
            Dim skip As StreamWriter = File.CreateText("Skip.txt")
            Dim moretime As StreamWriter = File.CreateText("MoreTime.txt")
            Dim live As StreamWriter = File.CreateText("Lives.txt")
            skip.WriteLine("0")
            moretime.WriteLine("0")
            live.WriteLine("1")
            skip.Close()
            moretime.Close()
            live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        ' Same life handling as btnAnswer1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim writer As StreamWriter = File.CreateText("Lives.txt")
            writer.WriteLine(lblLiveCount.Text)
            writer.Close()
        Else
            Dim skip As StreamWriter = File.CreateText("Skip.txt")
            Dim moretime As StreamWriter = File.CreateText("MoreTime.txt")
            Dim live As StreamWriter = File.CreateText("Lives.txt")
            skip.WriteLine("0")
            moretime.WriteLine("0")
            live.WriteLine("1")
            skip.Close()
            moretime.Close()
            live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        ' Unlike the other two answers, this one goes straight to Form9 without changing lives or
        ' any file.
        Me.Close()
        Form9.Show()
    End Sub
End Class
