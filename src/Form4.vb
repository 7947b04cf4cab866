''' <summary>
''' Question four screen. The counters are kept as label text and saved to Lives.txt, Skip.txt and
''' MoreTime.txt so the next form can read them back.
''' </summary>
Public Class Form4

    'form load
    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'read live amount and display
        Dim LivesAmount As IO.StreamReader = IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = LivesAmount.ReadLine
        LivesAmount.Close()

        'CHECKING REMAINGING SKIP AMOUNT- enable skip mechanic if available
        Dim SkipAmount As IO.StreamReader = IO.File.OpenText("Skip.txt")
        ' The checks below convert the label text to a number at run time, so each file must hold
        ' a numeric first line or the comparison throws.
        lblRemainingSkips.Text = SkipAmount.ReadLine
        'if the remaining skips is greater than 0 then enable, if less, disable the skip mechanic
        If lblRemainingSkips.Text > 0 Then
            ' Skip is enabled only when at least one skip is saved, so picSkip_Click never lowers
            ' a count of 0 on this form.
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        SkipAmount.Close()

        'CHECKING REMAINGING MORETIME AMOUNT- enable more time mechanic if available
        Dim MoreTimeAmount As IO.StreamReader = IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = MoreTimeAmount.ReadLine
        'if the remaining extra time is greater than 0 then enable, if less, disable the more time mechanic
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        MoreTimeAmount.Close()

        'sets time to 15, enables timer
        lblTime.Text = "15"
        ' The timer interval is left at its default of 100 ms, so the bar's 150 steps last 15
        ' seconds.
        tmrTimer.Enabled = True

    End Sub

    'TIMER, TIC TOC
    Private Sub tmrTimer_Tick(sender As System.Object, e As System.EventArgs) Handles tmrTimer.Tick
        'decrement the timer by one tic toc, 10 tic toc per second
        pbTimer.Increment(-1)

        'for every 10 tic tocs, ie after a second, deduct the label text by one sec
        If pbTimer.Value = 140 Then
            ' Every 10 steps on the bar is one second; for example, a value of 140 means one
            ' second has gone.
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

        'once the timer reaches 0
        If pbTimer.Value = 0 Then
            'set the labels text(time left) to 0 and saving all variables
            lblTime.Text = "0"

            'exiting game- eg. running out of time
            Dim Skipticket As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim MoreTimeticket As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim LP As IO.StreamWriter = IO.File.CreateText("Lives.txt")

            'saving variables
            Skipticket.WriteLine("0")
            ' A game over resets the files to a fresh game: no skips, no extra time and one life.
            ' CreateText overwrites whatever was there.
            MoreTimeticket.WriteLine("0")
            LP.WriteLine("1")

            'closing
            Skipticket.Close()
            MoreTimeticket.Close()
            LP.Close()

            'close this form, open game over screen
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    'SKIP
    Private Sub picSkip_Click(sender As System.Object, e As System.EventArgs) Handles picSkip.Click
        'go to next question, open next form, close this form, deduct 1 from skpping counter
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        'saving variables
        Dim SkipTicket As IO.StreamWriter = IO.File.CreateText("Skip.txt")
        SkipTicket.WriteLine(lblRemainingSkips.Text)
        'closing
        SkipTicket.Close()

        'close this form, open next form
        Me.Close()
        ' A skip moves on without earning a new skip, unlike a right answer.
        Form5.Show()
    End Sub

    'MORE TIME
    Private Sub picMoreTime_Click(sender As System.Object, e As System.EventArgs) Handles picMoreTime.Click

        'deducts one from number of available moretimes
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1 'decrement
        Dim MoreTimeTicket2 As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
        MoreTimeTicket2.WriteLine(lblRemainingMoreTime.Text)
        MoreTimeTicket2.Close()

        'more time is addded, timer resets no more than 15 but exactly 15 sec
        lblTime.Text = "15"
        ' Extra time resets to the full 15 seconds rather than adding to what is left, so the
        ' label and the bar both go back to their starting values.
        pbTimer.Value = 150

        'turns off mechanic if remaining amount is 0
        If lblRemainingMoreTime.Text > 0 Then
            ' The button is disabled once the count reaches 0, which stops later clicks from
            ' taking the count below 0.
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    'ANSWER
    Private Sub btnAnswer1_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer1.Click
        'if chosen answer is wrong, check amount of lives remaining
        If lblLiveCount.Text > 1 Then
            'deduct 1 from live ticket
            lblLiveCount.Text = lblLiveCount.Text - 1

            'saving variable
            Dim LiveTicket As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            ' A wrong answer with lives left keeps the player on this question while the timer
            ' keeps running.
            LiveTicket.WriteLine(lblLiveCount.Text)
            'closing
            LiveTicket.Close()
        Else
            'if live variable is at 1, it cannot be deducted, thus game over

            'exiting game- eg. running out of lives
            Dim Skipticket As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            ' This runs when only one life is left, so this wrong answer ends the game.
            Dim MoreTimeticket As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim LP As IO.StreamWriter = IO.File.CreateText("Lives.txt")

            'saving variables
            Skipticket.WriteLine("0")
            MoreTimeticket.WriteLine("0")
            LP.WriteLine("1")

            'closing
            Skipticket.Close()
            MoreTimeticket.Close()
            LP.Close()

            'close this form, open game over screen
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This is the right answer. It earns one skip, which is saved before moving on to the next
    ''' form.
    ''' </summary>
    Private Sub btnAnswer2_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer2.Click
        'correct answer

        'increment skips for next question
        lblRemainingSkips.Text = lblRemainingSkips.Text + 1

        'saving variable
        Dim SkipTicket As IO.StreamWriter = IO.File.CreateText("Skip.txt")
        SkipTicket.WriteLine(lblRemainingSkips.Text)

        'closing
        SkipTicket.Close()

        'close this form, open next form
        Me.Close()
        Form5.Show()
    End Sub

    ''' <summary>
    ''' This is a wrong answer, handled the same way as btnAnswer1.
    ''' </summary>
    Private Sub btnAnswer3_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer3.Click
        'if chosen answer is wrong, check amount of lives remaining
        If lblLiveCount.Text > 1 Then
            'deduct 1 from live ticket
            lblLiveCount.Text = lblLiveCount.Text - 1

            'saving variable
            Dim LiveTicket As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            LiveTicket.WriteLine(lblLiveCount.Text)
            'closing
            LiveTicket.Close()
        Else
            'if live variable is at 1, it cannot be deducted, thus game over

            'exiting game- eg. running out of lives
            Dim Skipticket As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim MoreTimeticket As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim LP As IO.StreamWriter = IO.File.CreateText("Lives.txt")

            'saving variables
            Skipticket.WriteLine("0")
            MoreTimeticket.WriteLine("0")
            LP.WriteLine("1")

            'closing
            Skipticket.Close()
            MoreTimeticket.Close()
            LP.Close()

            'close this form, open game over screen
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub
End Class
