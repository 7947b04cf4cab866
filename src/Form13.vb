Public Class Form13

    ''' <summary>
    ''' Each file must exist and hold a number on its first line. The label text is converted to a
    ''' number in the comparisons below, so an empty or non-numeric line makes them throw.
    ''' </summary>
    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'on load check the lives and skip values - diplay them
        Dim readLives As IO.StreamReader
        readLives = IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = readLives.ReadLine()
        readLives.Close()

        Dim readSkip As IO.StreamReader
        readSkip = IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = readSkip.ReadLine()
        'Check the skips value to see whether or not the user can use it.. enable the picturebox so it can be clicked
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        readSkip.Close()

        Dim readTime As IO.StreamReader
        readTime = IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = readTime.ReadLine()
        'Check the more time value to see whether or not the user can use it.. enable the picturebox so it can be clicked
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        readTime.Close()

        lblTime.Text = "15" 'Set the default timer value to be 15
        tmrTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick takes one step off the 150-step bar. With the Timer's default 100 ms interval that
    ''' is 150 × 0.1 s = 15 s. The label drops by one every 10 steps, so a value of 140 shows 14.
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

        ' Running out of time ends the game the same way as losing the last life. Skips and extra
        ' time are written as 0 and lives are written back as 1.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            ' If time runs out then reset all remaining values
            Dim writeSkip As IO.StreamWriter
            Dim writeTime As IO.StreamWriter
            Dim writeLives As IO.StreamWriter

            writeSkip = IO.File.CreateText("Skip.txt")
            writeTime = IO.File.CreateText("MoreTime.txt")
            writeLives = IO.File.CreateText("Lives.txt")

            writeSkip.WriteLine("0")
            writeTime.WriteLine("0")
            writeLives.WriteLine("1")

            writeSkip.Close()
            writeTime.Close()
            writeLives.Close()
            'close form (game over)
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' The picture is only enabled while the count is above zero, so this never writes a negative
    ''' count.
    ''' </summary>
    Private Sub picSkip_Click(sender As Object, e As EventArgs) Handles picSkip.Click
        ' User elects to Skip a question. Decements value, and displays next question
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1

        Dim writeSkip As IO.StreamWriter
        writeSkip = IO.File.CreateText("Skip.txt")
        writeSkip.WriteLine(lblRemainingSkips.Text)

        writeSkip.Close()

        Me.Close()
        Form14.Show()
    End Sub

    Private Sub picMoreTime_Click(sender As Object, e As EventArgs) Handles picMoreTime.Click
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1

        Dim writeTime As IO.StreamWriter
        writeTime = IO.File.CreateText("MoreTime.txt")
        writeTime.WriteLine(lblRemainingMoreTime.Text)
        writeTime.Close()

        lblTime.Text = "15"
        ' The bar and the label must be reset together, because the tick only rewrites the label
        ' when the value reaches a multiple of 10.
        pbTimer.Value = 150

        ' Check again after spending, so using the last token disables the picture for the rest of
        ' this question.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The + here adds as numbers because one side is numeric, so "2" + 1 gives 3, not "21".
    ''' CreateText overwrites the whole file.
    ''' </summary>
    Private Sub btnAnswer1_Click(sender As Object, e As EventArgs) Handles btnAnswer1.Click
        'Correct answer - earn a skip and move to the next question
        lblRemainingSkips.Text = lblRemainingSkips.Text + 1

        Dim writeSkip As IO.StreamWriter
        writeSkip = IO.File.CreateText("Skip.txt")
        writeSkip.WriteLine(lblRemainingSkips.Text)

        writeSkip.Close()

        Me.Close()
        Form14.Show()
    End Sub

    ''' <summary>
    ''' With more than one life the player stays on this question and the clock keeps running. With
    ''' one life left, a wrong answer ends the game.
    ''' </summary>
    Private Sub btnAnswer2_Click(sender As Object, e As EventArgs) Handles btnAnswer2.Click
        'check how many lives user has
        ' If not enough live then customer has used both lives and loses
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            'create the file, write the new live value and close the file 
            Dim writeLives As IO.StreamWriter
            writeLives = IO.File.CreateText("Lives.txt")
            writeLives.WriteLine(lblLiveCount.Text)
            writeLives.Close()
        Else
            'User has lost both lives
            Dim writeSkip As IO.StreamWriter
            Dim writeTime As IO.StreamWriter
            Dim writeLives As IO.StreamWriter
            writeSkip = IO.File.CreateText("Skip.txt")
            writeTime = IO.File.CreateText("MoreTime.txt")
            writeLives = IO.File.CreateText("Lives.txt")
            writeSkip.WriteLine("0")
            writeTime.WriteLine("0")
            writeLives.WriteLine("1")

            writeSkip.Close()
            writeTime.Close()
            writeLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as btnAnswer2.
    ''' </summary>
    Private Sub btnAnswer3_Click(sender As Object, e As EventArgs) Handles btnAnswer3.Click
        'check how many lives user has
        ' If not enough live then customer has used both lives and loses
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            'create the file, write the new live value and close the file 
            Dim writeLives As IO.StreamWriter
            writeLives = IO.File.CreateText("Lives.txt")
            writeLives.WriteLine(lblLiveCount.Text)
            writeLives.Close()
        Else
            'User has lost both lives
            Dim writeSkip As IO.StreamWriter
            Dim writeTime As IO.StreamWriter
            Dim writeLives As IO.StreamWriter
            writeSkip = IO.File.CreateText("Skip.txt")
            writeTime = IO.File.CreateText("MoreTime.txt")
            writeLives = IO.File.CreateText("Lives.txt")
            writeSkip.WriteLine("0")
            writeTime.WriteLine("0")
            writeLives.WriteLine("1")

            writeSkip.Close()
            writeTime.Close()
            writeLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub
End Class
