Imports System.IO
Public Class Form17

    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim objReader As StreamReader
        Dim objReader1 As StreamReader
        Dim objReader2 As StreamReader

        'Checks the amount of lives remaining
        objReader = File.OpenText("Lives.txt")
        lblLiveCount.Text = objReader.ReadLine
        objReader.Close()

        'Checks the amount of skips remaining.
        objReader1 = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = objReader1.ReadLine

        ' The label text is compared with a number, so the first line of the file must be numeric;
        ' VB converts it at run time and throws on anything else.
        If lblRemainingSkips.Text > 0 Then
            'Allows the skip button to be pressed if there are any skips remaining.
            picSkip.Enabled = True
        Else
            'Does not allow the button to be pressed
            picSkip.Enabled = False
        End If

        objReader1.Close()

        'Checks the amount of 'Add more time' buttons remaining
        objReader2 = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = objReader2.ReadLine

        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

        objReader2.Close()

        'Timer initialisation. Also, timer is activated.
        lblTime.Text = "15"
        ' The timer is started last, so counts and enabled states are set before the first tick.
        tmrTimer.Enabled = True

    End Sub

#Region "Timer"
    ''' <summary>
    ''' Each tick takes one unit off a bar of 150. The Interval is left at the Timer's default of
    ''' 100 ms, so 150 ticks make the 15 seconds and every 10 units is one second: value 140 shows
    ''' "14", value 0 shows "0".
    ''' </summary>
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick

        'Every tick, the progress bar decrements by 1, and the remaining time (in text) is updated, as it should correspond with the remaining time on the timer.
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

        ' At zero the run ends with the same reset as a wrong answer on the last life: no skips,
        ' no more time, and one life written back. Closing the form disposes the timer along with
        ' its components, so this branch runs once.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim objWriter As StreamWriter
            Dim objWriter1 As StreamWriter
            Dim objWriter2 As StreamWriter

            'If no more time remaining, the game will end and proceed to the next form.

            objWriter = File.CreateText("Skip.txt")
            objWriter1 = File.CreateText("MoreTime.txt")
            objWriter2 = File.CreateText("Lives.txt")

            objWriter.WriteLine("0")
            objWriter1.WriteLine("0")
            objWriter2.WriteLine("1")

            objWriter.Close()
            objWriter1.Close()
            objWriter2.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub
#End Region

#Region "Skip"
    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click

        Dim objWriter As StreamWriter
        'If skip button is pressed, decrements by 1.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        'Overwrites the text file with decremented value of the number times the skip can be used.
        objWriter = File.CreateText("Skip.txt")
        objWriter.WriteLine(lblRemainingSkips.Text)
        objWriter.Close()
        Me.Close()
        'Proceeds to next question
        Form18.Show()

    End Sub
#End Region

#Region "More Time"
    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click

        Dim objWriter As StreamWriter

        'If more time button is pressed, the timer and counter reset, and it decrements by 1
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1

        'Overwrites the text file with decremented value of the number times More Time can be used.
        objWriter = File.CreateText("MoreTime.txt")
        objWriter.WriteLine(lblRemainingMoreTime.Text)
        objWriter.Close()

        ' This restores the full 15 seconds rather than adding to what is left. The bar and the
        ' label must be reset together, because the tick handler only updates the label on
        ' multiples of 10.
        lblTime.Text = "15"
        pbTimer.Value = 150

        ' The picture is disabled once the count reaches zero, so the count cannot go below zero
        ' while the form stays open.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub
#End Region

#Region "btnAnswer1"
    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click

        Dim objWriter As StreamWriter
        Dim objWriter1 As StreamWriter
        Dim objWriter2 As StreamWriter

        ' The text is "1" on the last life. Above that, a wrong answer costs one life, and the
        ' player stays on this question with the timer still running.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            objWriter = File.CreateText("Lives.txt")
            objWriter.WriteLine(lblLiveCount.Text)
            objWriter.Close()
        Else
            'If an answer is wrong, it writes in '0's in the skip and more time text files, so the user can't continue using them. It continues.
            objWriter = File.CreateText("Skip.txt")
            objWriter1 = File.CreateText("MoreTime.txt")
            objWriter2 = File.CreateText("Lives.txt")

            objWriter.WriteLine("0")
            objWriter1.WriteLine("0")
            objWriter2.WriteLine("1")

            objWriter.Close()
            objWriter1.Close()
            objWriter2.Close()
            Me.Close()
            frmGameOverScreen.Show()

        End If

    End Sub
#End Region

#Region "btnAnswer2"
    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click

        'If answer is incorrect, a life is lost, or 0 is added into remaining skip and more time values textfiles.
        Dim objWriter As StreamWriter
        Dim objWriter1 As StreamWriter
        Dim objWriter2 As StreamWriter

        'If answer chosen is incorrect, if the user as not used all his lives, the live counter will decrement by 1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            objWriter = File.CreateText("Lives.txt")
            objWriter.WriteLine(lblLiveCount.Text)
            objWriter.Close()
            'If all of the user's lives have ran out and he chooses and incorrect answer, the game ends and he has to replay.
        Else
            objWriter = File.CreateText("Skip.txt")
            objWriter1 = File.CreateText("MoreTime.txt")
            objWriter2 = File.CreateText("Lives.txt")

            objWriter.WriteLine("0")
            objWriter1.WriteLine("0")
            objWriter2.WriteLine("1")

            objWriter.Close()
            objWriter1.Close()
            objWriter2.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub
#End Region

#Region "btnAnswer3"
    ''' <summary>
    ''' This is the only answer that leaves lives unchanged; it moves on without writing any file.
    ''' </summary>
    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click

        'If answer is correct, program continues.
        Me.Close()
        Form18.Show()

    End Sub
#End Region

End Class
