' Runs one timed question. On load it reads the lives, skip and extra-time counts from three text
' files into labels and starts the countdown. btnAnswer2 opens Form13. btnAnswer1 and btnAnswer3
' cost a life. Losing the last life, or the timer running out, rewrites the files to 0 skips, 0
' extra time and 1 life, then shows frmGameOverScreen. The files carry the counts from one form to
' the next.
Imports System.IO

Public Class Form12
    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim reader As StreamReader

        ' Only the first line of each file is read. Each file must exist and start with a number,
        ' or the later numeric comparisons fail.
        reader = File.OpenText("Lives.txt")
        lblLiveCount.Text = reader.ReadLine
        reader.Close()

        reader = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = reader.ReadLine
        ' Visual Basic converts the label text to a number here. A count of 0 leaves the picture
        ' disabled, and picSkip_Click relies on that rather than checking the count itself.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        reader.Close()

        reader = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = reader.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        reader.Close()

        ' 15 matches a full bar of 150, the value picMoreTime_Click restores. The tick handler
        ' lowers the label one second per ten ticks.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        pbTimer.Increment(-1)
        ' Only exact multiples of ten change the label. For example, values 149 to 141 still show
        ' 15 and 140 shows 14.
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
        ' Running out of time resets the saved state exactly as losing the last life does.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"

            Dim swriter As StreamWriter
            swriter = File.CreateText("Skip.txt")

            Dim mwriter As StreamWriter
            mwriter = File.CreateText("MoreTime.txt")

            Dim lwriter As StreamWriter
            lwriter = File.CreateText("Lives.txt")

            swriter.WriteLine("0")
            mwriter.WriteLine("0")
            lwriter.WriteLine("1")

            swriter.Close()
            mwriter.Close()
            lwriter.Close()
            Me.Close()

            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click

        ' The text is converted, decremented and stored back as text, then saved before moving on
        ' to Form13.
        lblRemainingSkips.Text -= 1

        Dim swriter As StreamWriter
        swriter = File.CreateText("Skip.txt")

        swriter.WriteLine(lblRemainingSkips.Text)
        swriter.Close()
        Me.Close()
        Form13.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click

        lblRemainingMoreTime.Text -= 1

        Dim mwriter As StreamWriter
        mwriter = File.CreateText("MoreTime.txt")

        mwriter.WriteLine(lblRemainingMoreTime.Text)
        mwriter.Close()

        lblTime.Text = "15"
        ' The bar and its label go back to the full 15 seconds, so each use restarts the countdown
        ' rather than adding to it.
        pbTimer.Value = 150

        ' Once the last use is spent, the picture stays disabled for the rest of this question.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub

    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        ' With more than one life left, only the lower count is saved. The form stays open and the
        ' timer keeps running, so another answer can still be picked.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text -= 1

            Dim writer As StreamWriter

            writer = File.CreateText("Lives.txt")

            writer.WriteLine(lblLiveCount.Text)
            writer.Close()
        Else
            ' With one life or fewer left, the game ends and the saved counts are reset for a new
            ' game.
            Dim swriter As StreamWriter
            swriter = File.CreateText("Skip.txt")

            Dim mwriter As StreamWriter
            mwriter = File.CreateText("MoreTime.txt")

            Dim lwriter As StreamWriter
            lwriter = File.CreateText("Lives.txt")

            swriter.WriteLine("0")
            mwriter.WriteLine("0")
            lwriter.WriteLine("1")

            swriter.Close()
            mwriter.Close()
            lwriter.Close()
            Me.Close()

            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This is the only answer that leaves every saved count unchanged.
    ''' </summary>
    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        Me.Close()
        Form13.Show()
    End Sub

    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        ' Same life handling as btnAnswer1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text -= 1

            Dim writer As StreamWriter

            writer = File.CreateText("Lives.txt")

            writer.WriteLine(lblLiveCount.Text)
            writer.Close()
        Else
            Dim swriter As StreamWriter
            swriter = File.CreateText("Skip.txt")

            Dim mwriter As StreamWriter
            mwriter = File.CreateText("MoreTime.txt")

            Dim lwriter As StreamWriter
            lwriter = File.CreateText("Lives.txt")

            swriter.WriteLine("0")
            mwriter.WriteLine("0")
            lwriter.WriteLine("1")

            swriter.Close()
            mwriter.Close()
            lwriter.Close()
            Me.Close()

            frmGameOverScreen.Show()
        End If
    End Sub

End Class
