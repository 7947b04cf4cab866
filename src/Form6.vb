Public Class Form6

    ''' <summary>
    ''' Reads the three stored counts. Each file must exist and its first line must hold a whole
    ''' number, since the labels are compared and later decremented as numbers.
    ''' </summary>
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--Sets up the form when it loads in---

        Dim Extra_Live As IO.StreamReader = IO.File.OpenText("Lives.txt")

        ' Reads the Lives.txt file that can be added to during the quiz.
        'Will then put whatever is read into a lable on the form.
        lblLiveCount.Text = Extra_Live.ReadLine()
        Extra_Live.Close()
        '-------------------------------- Skips Section-------------------------------
        ' Same thing as above but with the Skip.txt file.
        ' If there is a skip in the file then it will enable the skip button so the user can use it.
        Dim Skip As IO.StreamReader = IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = Skip.ReadLine
        ' The label text is converted to a number for this test. Skip stays disabled at zero, so
        ' the count written back on a click never goes below zero.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        Skip.Close()
        '-----------------------------------More Time Section ------------------------ 
        'Same as above but with the MoreTime.txt file. Follows the same process as above.
        Dim MoreTime As IO.StreamReader = IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = MoreTime.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
            ' if there is more time then the MoreTime icon will be enabled so the user can click it and use it.
        Else
            picMoreTime.Enabled = False

        End If
        MoreTime.Close()

        '--------------Timer Section---------------------------------------------------
        lblTime.Text = "15" 'sets up the starting time on the form before the timer starts.
        tmrTimer.Enabled = True 'Enables the timer
    End Sub
    ''' <summary>
    ''' Each tick moves the bar down by one from its Maximum of 150. The label only changes every 10
    ''' ticks, so a bar value of 140 shows 14.
    ''' </summary>
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        'This section will decrease the timer by one after each click of the timer.
        'The pbTimer is the progress bar that will decrease by the value of 1 each time the timer clicks.
        'lblTimer is a label that tells the user how much time they have left.
        'If the value of the progress reaches 0 than the game is over.
        'If the game is over then all the text files with skips, more time and extra live are wiped.
        'They cant use them again in the quiz. They start off again with 0 skips, 0 more time and 1 life.
        'They are then taken to the game over screen.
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

        ' When time runs out the stored tokens reset to 0 skips, 0 more time and 1 life. This is
        ' the same reset used when a wrong answer is made on the last life.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim Skippingrq As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim MoreTime As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim Extra_Live As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            Skippingrq.WriteLine("0")
            MoreTime.WriteLine("0")
            Extra_Live.WriteLine("1")
            Skippingrq.Close()
            MoreTime.Close()
            Extra_Live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        '-------------------Skip Section--------------------------------------------
        'This section will count if the user has a skip and if they click a skip then
        'The skip text file will remove one skip and the label that contains the skip value will -1
        Dim skiprq As IO.StreamWriter
        ' This can only run with at least one skip, because the icon is disabled at zero. The form
        ' closes right after, so at most one skip is spent per question.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        ' CreateText overwrites the file, so it holds only the new count for later questions.
        skiprq = IO.File.CreateText("Skip.txt")
        skiprq.WriteLine(lblRemainingSkips.Text)
        skiprq.Close()
        Me.Close()
        Form7.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        '-----------------More Time Section --------------------------------------
        'This section does the same thing as the skip.
        'When they click the more time icon then it will open the text file and remove one from the value.
        'It will then reinsert it into the text file so the more time value stays constant with the text file.
        Dim moretime As IO.StreamWriter
        ' The icon is only enabled while the count is above zero, so this decrement never goes
        ' below zero.
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        moretime = IO.File.CreateText("MoreTime.txt")
        moretime.WriteLine(lblRemainingMoreTime.Text)
        moretime.Close()
        lblTime.Text = "15"
        ' This refills the bar to its Maximum, so the full 15 seconds start again from now.
        pbTimer.Value = 150
        ' The icon is checked again so it turns off once the last token is spent.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This is a wrong answer. With more than one life it costs a life and the question stays open.
    ''' With one life left the game ends instead, so the stored lives never drop below 1.
    ''' </summary>
    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        'Starts the multiple choice buttons on the form.
        'They show the options and answers that they can choose from.
        'If they get the question wrong they lose a life.
        'If their lives are at 1 and they click the wrong answer the game is over.
        '-------------Button 1 Section -------------------------------------------
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim NewLives As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            NewLives.WriteLine(lblLiveCount.Text)
            NewLives.Close()
        Else
            Dim Skippingrq As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim MoreTime As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim Extra_Live As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            Skippingrq.WriteLine("0")
            MoreTime.WriteLine("0")
            Extra_Live.WriteLine("1")
            Skippingrq.Close()
            MoreTime.Close()
            Extra_Live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    ''' <summary>
    ''' This is the right answer, so it moves on without changing any stored count.
    ''' </summary>
    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        Me.Close()
        Form7.Show()
    End Sub

    ''' <summary>
    ''' This is a wrong answer, handled the same way as btnAnswer1.
    ''' </summary>
    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim NewLives As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            NewLives.WriteLine(lblLiveCount.Text)
            NewLives.Close()
        Else
            Dim Skippingrq As IO.StreamWriter = IO.File.CreateText("Skip.txt")
            Dim MoreTime As IO.StreamWriter = IO.File.CreateText("MoreTime.txt")
            Dim Extra_Live As IO.StreamWriter = IO.File.CreateText("Lives.txt")
            Skippingrq.WriteLine("0")
            MoreTime.WriteLine("0")
            Extra_Live.WriteLine("1")
            Skippingrq.Close()
            MoreTime.Close()
            Extra_Live.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub


End Class
