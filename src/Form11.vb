Public Class Form11
    ''' <summary>
    ''' Reads the three counts carried over from earlier questions. Each file must hold a number on
    ''' its first line, because the skip and extra-time values go through CDbl, and the lives value
    ''' is converted when an answer is clicked. Both pictures start disabled in the designer and are
    ''' enabled here only when their count is above zero.
    ''' </summary>
    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Open lives.txt
        Dim sr As IO.StreamReader = IO.File.OpenText("Lives.txt")
        Dim strLives As String
        'Read the current amount of lives
        strLives = sr.ReadLine()
        'Display it on the label
        lblLiveCount.Text = strLives
        'Close the stream reader
        sr.Close()
        'Open the file Skip.txt
        Dim sr1 As IO.StreamReader = IO.File.OpenText("Skip.txt")
        Dim strSkips As String
        'Read the amount of skips 
        strSkips = sr1.ReadLine()
        'Display it on the label
        lblRemainingSkips.Text = strSkips
        'Check if the number is greater than 0
        If CDbl(lblRemainingSkips.Text) > 0 Then
            'If you have more than 0 remaining skips, enable the picture box
            picSkip.Enabled = True
        Else
            'Disable it if false
            picSkip.Enabled = False
        End If
        'Close the stream reader
        sr1.Close()

        'Open the file MoreTime.txt
        Dim sr2 As IO.StreamReader = IO.File.OpenText("MoreTime.txt")
        Dim strMoreTime As String
        'Read the amount of times you can get more time
        strMoreTime = sr2.ReadLine()
        'Display it on the label
        lblRemainingMoreTime.Text = strMoreTime
        'Check if the number is greater than 0
        If CDbl(lblRemainingMoreTime.Text) > 0 Then
            'If you have more than 0 times, enable the picture box.
            picMoreTime.Enabled = True
        Else
            'Disable it if false
            picMoreTime.Enabled = False
        End If
        'Close the stream reader
        sr2.Close()
        'Display the time on the label and enable the timer.
        lblTime.Text = "15"
        ' The timer's Interval is never set, so the Windows Forms default of 100 ms applies. That
        ' makes 150 ticks of the 150-step bar last 15 seconds.
        tmrTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick takes one step off the bar, and every 10 steps is one second. The label changes
    ''' only at exact multiples of 10, so a value of 70 shows 7 after 8 seconds. Increment stops at
    ''' the bar's minimum of 0.
    ''' </summary>
    Private Sub tmrTimer_Tick(sender As Object, e As EventArgs) Handles tmrTimer.Tick
        'Decrement the progress bar by 1 every tick.
        pbTimer.Increment(-1)
        'If the value of the progress bar is 140, display 14 on the time label
        If pbTimer.Value = 140 Then
            lblTime.Text = "14"
        End If
        'If the value of the progress bar is 130, display 13 on the time label
        If pbTimer.Value = 130 Then
            lblTime.Text = "13"
        End If
        'If the value of the progress bar is 120, display 12 on the time label
        If pbTimer.Value = 120 Then
            lblTime.Text = "12"
        End If
        'If the value of the progress bar is 110, display 11 on the time label
        If pbTimer.Value = 110 Then
            lblTime.Text = "11"
        End If
        'If the value of the progress bar is 100, display 10 on the time label
        If pbTimer.Value = 100 Then
            lblTime.Text = "10"
        End If
        'If the value of the progress bar is 90, display 9 on the time label
        If pbTimer.Value = 90 Then
            lblTime.Text = "9"
        End If
        'If the value of the progress bar is 80, display 8 on the time label
        If pbTimer.Value = 80 Then
            lblTime.Text = "8"
        End If
        'If the value of the progress bar is 70, display 7 on the time label
        If pbTimer.Value = 70 Then
            lblTime.Text = "7"
        End If
        'If the value of the progress bar is 60, display 6 on the time label
        If pbTimer.Value = 60 Then
            lblTime.Text = "6"
        End If
        'If the value of the progress bar is 50, display 5 on the time label
        If pbTimer.Value = 50 Then
            lblTime.Text = "5"
        End If
        'If the value of the progress bar is 40, display 4 on the time label
        If pbTimer.Value = 40 Then
            lblTime.Text = "4"
        End If
        'If the value of the progress bar is 30, display 3 on the time label
        If pbTimer.Value = 30 Then
            lblTime.Text = "3"
        End If
        'If the value of the progress bar is 20, display 2 on the time label
        If pbTimer.Value = 20 Then
            lblTime.Text = "2"
        End If
        'If the value of the progress bar is 10, display 1 on the time label
        If pbTimer.Value = 10 Then
            lblTime.Text = "1"
        End If
        'if the value of the progress bar is 0, display 0 on the time label
        If pbTimer.Value = 0 Then
            ' Running out of time ends the game whatever lives remain. All three files are
            ' overwritten with the starting counts of 0 skips, 0 extra times and 1 life.
            lblTime.Text = "0"
            'Create and open text files for writing. When opened, the files will be empty, erasing any data it had before.
            Dim sw As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim sw1 As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim sw2 As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            'Place Default into the skip, times and lives files
            sw.WriteLine("0")
            sw1.WriteLine("0")
            sw2.WriteLine("1")
            'Close the stream writers
            sw.Close()
            sw1.Close()
            sw2.Close()
            'Close this form
            Me.Close()
            'Show the game over screen
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This is only clickable while skips are above zero, because Load disables the picture
    ''' otherwise. The subtraction converts the label text to a number, and the result is stored
    ''' back as text.
    ''' </summary>
    Private Sub picSkip_Click(sender As Object, e As EventArgs) Handles picSkip.Click
        'Reduce the original amount of skips by 1
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        'Write the new amount down in the file Skip.txt
        Dim sw As IO.StreamWriter = IO.File.CreateText("Skip.txt")
        ' CreateText replaces the file, so only the new count is kept.
        sw.WriteLine(lblRemainingSkips.Text)
        'close the stream writer
        sw.Close()
        'Close this form
        Me.Close()
        'show the next form.
        Form12.Show()
    End Sub

    ''' <summary>
    ''' The bar and the label are both reset, because the tick handler only rewrites the label at
    ''' multiples of 10. Once the count reaches 0, the picture is disabled again.
    ''' </summary>
    Private Sub picMoreTime_Click(sender As Object, e As EventArgs) Handles picMoreTime.Click
        'Reduce the original amount of times you can get more time by 1
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        'Write the new amount down in the MoreTime.txt
        Dim sw As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
        sw.WriteLine(lblRemainingMoreTime.Text)
        sw.Close()

        'Reset the time to 15
        lblTime.Text = "15"
        pbTimer.Value = 150

        'Check if the number is greater than 0
        If CDbl(lblRemainingMoreTime.Text) > 0 Then
            'If you have more than 0 times, enable the picture box.
            picMoreTime.Enabled = True
        Else
            'Disable it if false
            picMoreTime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A wrong answer with more than 1 life costs one life and leaves the player on this question
    ''' with the clock still running. With 1 life or fewer, every count is reset and the game ends.
    ''' </summary>
    Private Sub btnAnswer1_Click(sender As Object, e As EventArgs) Handles btnAnswer1.Click
        'Check if more than 1 live remains
        If CDbl(lblLiveCount.Text) > 1 Then
            'Remove One Live
            lblLiveCount.Text = lblLiveCount.Text - 1
            'Write the new amount of Lives into the Lives.txt
            Dim sw As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            sw.WriteLine(lblLiveCount.Text)
            sw.Close()
        Else
            'Create and open text files for writing. When opened, the files will be empty.
            Dim sw As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim sw1 As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim sw2 As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            'Assign the default value to each text file, destroying what data was previously in them.
            sw.WriteLine("0")
            sw1.WriteLine("0")
            sw2.WriteLine("1")
            sw.Close()
            sw1.Close()
            sw2.Close()
            'Show the game over screen
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    ''' <summary>
    ''' This is the only answer that moves on without changing any file.
    ''' </summary>
    Private Sub btnAnswer2_Click(sender As Object, e As EventArgs) Handles btnAnswer2.Click
        'Close this form and show the next form
        Me.Close()
        Form12.Show()
    End Sub

    ''' <summary>
    ''' This follows the same rules as btnAnswer1.
    ''' </summary>
    Private Sub btnAnswer3_Click(sender As Object, e As EventArgs) Handles btnAnswer3.Click
        'Check if more than 1 live remains
        If CDbl(lblLiveCount.Text) > 1 Then
            'Remove One Live
            lblLiveCount.Text = lblLiveCount.Text - 1
            'Write the new amount of Lives into the Lives.txt
            Dim sw As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            sw.WriteLine(lblLiveCount.Text)
            sw.Close()
        Else
            'Create and open text files for writing. When opened, the files will be empty.
            Dim sw As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim sw1 As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim sw2 As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            'Assign the default value to each text file, destroying what data was previously in them.
            sw.WriteLine("0")
            sw1.WriteLine("0")
            sw2.WriteLine("1")
            sw.Close()
            sw1.Close()
            sw2.Close()
            'Show the game over screen
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

End Class
