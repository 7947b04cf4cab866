Imports System.IO
Public Class Form16

    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This will read the first line of the Lives file and display the integer read from the file
        Dim LivesCount As StreamReader
        ' The file name is relative, so it is looked up in the current working directory.
        LivesCount = File.OpenText("Lives.txt")
        lblLiveCount.Text = LivesCount.ReadLine
        LivesCount.Close()
        'This will read the first line of the Skip file and display the integer read from the file
        Dim RemainingSkips As StreamReader
        RemainingSkips = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = RemainingSkips.ReadLine
        ' The label text is converted to a number for this check. The file's first line must hold
        ' a number, or the comparison throws.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If

        RemainingSkips.Close()
        'This will read the first line of the MoreTime file and display the integer read from the file
        Dim RemainingMoreTime As StreamReader
        RemainingMoreTime = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = RemainingMoreTime.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

        RemainingMoreTime.Close()
        'Whenever the program loads, it'll set the time text to 15 and will enable the timer
        lblTime.Text = "15"
        ' The timer starts only after all three files have been read.
        tmrTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick takes one unit off a bar that starts at 150. With the timer's default 100 ms
    ''' interval that is 15 seconds, and every 10 units is one second on the label.
    ''' </summary>
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' Increment stops at the bar's minimum of 0, so the zero branch below is reached and the
        ' value never goes negative.
        pbTimer.Increment(-1)
        'Everytime a set amount of time has been counted down, it'll lower the number in the remaining time textbox
        If pbTimer.Value = 140 Then
            lblTime.Text = "14"
        ElseIf pbTimer.Value = 130 Then
            lblTime.Text = "13"
        ElseIf pbTimer.Value = 120 Then
            lblTime.Text = "12"
        ElseIf pbTimer.Value = 110 Then
            lblTime.Text = "11"
        ElseIf pbTimer.Value = 100 Then
            lblTime.Text = "10"
        ElseIf pbTimer.Value = 90 Then
            lblTime.Text = "9"
        ElseIf pbTimer.Value = 80 Then
            lblTime.Text = "8"
        ElseIf pbTimer.Value = 70 Then
            lblTime.Text = "7"
        ElseIf pbTimer.Value = 60 Then
            lblTime.Text = "6"
        ElseIf pbTimer.Value = 50 Then
            lblTime.Text = "5"
        ElseIf pbTimer.Value = 40 Then
            lblTime.Text = "4"
        ElseIf pbTimer.Value = 30 Then
            lblTime.Text = "3"
        ElseIf pbTimer.Value = 20 Then
            lblTime.Text = "2"
        ElseIf pbTimer.Value = 10 Then
            lblTime.Text = "1"
        ElseIf pbTimer.Value = 0 Then
            'If the remaining time value reaches 0, it'll reset all the iventory file lines to 0 (only Lives = 1)
            lblTime.Text = "0"
            ' A timeout resets the saved state the same way a wrong answer on the last life does:
            ' no skips, no extra time, one life.
            Dim Skip, MoreTime, Lives As StreamWriter
            Skip = File.CreateText("Skip.txt")
            MoreTime = File.CreateText("MoreTime.txt")
            Lives = File.CreateText("Lives.txt")
            Skip.WriteLine("0")
            MoreTime.WriteLine("0")
            Lives.WriteLine("1")
            ' The writers are closed before the next form opens, so the new values are flushed to
            ' disk before anything reads them.
            Skip.Close()
            MoreTime.Close()
            Lives.Close()
            'It'll then close this form, because the user has lost the game
            Me.Close()
            'It'll show the user the Game over screen
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' The skip picture is enabled only when the count is above zero, and the form closes after one
    ''' use, so the saved count cannot drop below zero here.
    ''' </summary>
    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        'If the 'skip' button is clicked it'll remove 1 from the amount shown on the screen
        lblRemainingSkips.Text -= 1
        'It'll then write the value of the 'remaining skips' label to the 'skip' file
        Dim Skip As StreamWriter
        Skip = File.CreateText("Skip.txt")
        Skip.WriteLine(lblRemainingSkips.Text)
        Skip.Close()
        'It'll then close this form, and move on to the next question
        Me.Close()
        Form17.Show()
    End Sub

    ''' <summary>
    ''' This can be clicked again while time is left. Each click uses one item and restarts the full
    ''' 15 seconds.
    ''' </summary>
    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        'If the 'more time' button is clicked it'll remove 1 from the amount shown on the screen
        lblRemainingMoreTime.Text -= 1
        'It'll then write the value of the 'remainingmoretime' label to the file
        Dim MoreTime As StreamWriter
        MoreTime = File.CreateText("MoreTime.txt")
        MoreTime.WriteLine(lblRemainingMoreTime.Text)
        MoreTime.Close()
        'It'll then re-set the timer to 15, which gives the user more time to answer the qustion
        lblTime.Text = "15"
        ' Only the bar value needs resetting. The tick checks exact values, so the label next
        ' changes to "14" when the bar reaches 140.
        pbTimer.Value = 150
        'It'll keep the 'more time' button enabled only if they have more in their inventory
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This is the only answer treated as correct. It earns one extra-time item and moves on to the
    ''' next question.
    ''' </summary>
    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        'If the 'yes' button is clicked, it'll add 1 to the amount shown on the screen
        lblRemainingMoreTime.Text += 1
        'It'll then write the value of the 'remainingmoretime' label to the file
        Dim MoreTime As StreamWriter
        MoreTime = File.CreateText("MoreTime.txt")
        MoreTime.WriteLine(lblRemainingMoreTime.Text)
        MoreTime.Close()
        'It'll then close this form, and move to the next one because the user answered correctly
        Me.Close()
        Form17.Show()
    End Sub

    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        'If the 'no' button is clicked, it'll check's whether the user has more than 1 live in their inventory.
        'If they do it'll minus 1 from the live count and save the value to the file
        If lblLiveCount.Text > 1 Then
            ' With lives left, a wrong answer only costs a life. The form stays open and the
            ' countdown keeps running.
            lblLiveCount.Text -= 1
            Dim Lives As StreamWriter
            Lives = File.CreateText("Lives.txt")
            Lives.WriteLine(lblLiveCount.Text)
            Lives.Close()
        Else
            'if the user dosent have more than 1 live, it'll reset all the inventory files to 0 (apart from live, which'll be 1 (because they still have a leve needing to be used))
            Dim Skip, MoreTime, Lives As StreamWriter
            Skip = File.CreateText("Skip.txt")
            MoreTime = File.CreateText("MoreTime.txt")
            Lives = File.CreateText("Lives.txt")
            Skip.WriteLine("0")
            MoreTime.WriteLine("0")
            Lives.WriteLine("1")
            Skip.Close()
            MoreTime.Close()
            Lives.Close()
            'It'll then close the form and take the user to the game over screen, because they've lost the game
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This is handled exactly like the other wrong answer.
    ''' </summary>
    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        'If the 'Now' button is clicked, it'll check's whether the user has more than 1 live in their inventory.
        'If they do it'll minus 1 from the live count and save the value to the file
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text -= 1
            Dim Lives As StreamWriter
            Lives = File.CreateText("Lives.txt")
            Lives.WriteLine(lblLiveCount.Text)
            Lives.Close()
        Else
            'if the user dosent have more than 1 live, it'll reset all the inventory files to 0 (apart from live, which'll be 1 (because they still have a leve needing to be used))
            Dim Skip, MoreTime, Lives As StreamWriter
            Skip = File.CreateText("Skip.txt")
            MoreTime = File.CreateText("MoreTime.txt")
            Lives = File.CreateText("Lives.txt")
            Skip.WriteLine("0")
            MoreTime.WriteLine("0")
            Lives.WriteLine("1")
            Skip.Close()
            MoreTime.Close()
            Lives.Close()
            'It'll then close the form and take the user to the game over screen, because they've lost the game
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub


End Class
