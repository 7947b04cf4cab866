Imports System.IO
Public Class Form14

    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Opening TextFile containing Lives
        Dim objReader As StreamReader
        ' The file name is relative, so it is resolved against the current working directory. Only
        ' the first line is read, and later comparisons convert it to a number, so it must hold a
        ' whole number.
        objReader = System.IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = objReader.ReadLine
        objReader.Close()

        'Opening TextFile containing Skips
        Dim objReader1 As StreamReader
        objReader1 = System.IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = objReader1.ReadLine


        'Only allow user to use Skip if they have any available
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True

        Else
            picSkip.Enabled = False
        End If

        objReader1.Close()


        'Opening TextFile containing MoreTime
        Dim objReader2 As StreamReader
        objReader2 = System.IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = objReader2.ReadLine


        'Only allow user to use MoreTime if they have any available
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True

        Else
            picMoreTime.Enabled = False
        End If

        objReader2.Close()

        lblTime.Text = "15"
        ' The timer interval is left at its default of 100 ms, so the 150 steps of pbTimer last 15
        ' seconds.
        tmrTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick removes one of the 150 steps. The label only changes when the bar reaches a
    ''' multiple of 10, so it reads 15 for the first second and 14 at value 140.
    ''' </summary>
    Private Sub tmrTimer_Tick(sender As Object, e As EventArgs) Handles tmrTimer.Tick

        'Progressbar decreases by 1 on every tick of the timer. This allows a progressbar to decrease by 10 every second. Thus
        'progressbar accurately represents the 15 seconds
        pbTimer.Increment(-1)

        'Conditional statements so that time label decreases as the progressbar decreases. Thus, when progressbar decreases by 10,
        'time reduces by one second
        If pbTimer.Value = 140 Then    '14 seconds left
            lblTime.Text = "14"

        End If

        If pbTimer.Value = 130 Then   '13 seconds left
            lblTime.Text = "13"

        End If

        If pbTimer.Value = 120 Then    '12 seconds left
            lblTime.Text = "12"

        End If

        If pbTimer.Value = 110 Then    '11 seconds left
            lblTime.Text = "11"

        End If

        If pbTimer.Value = 100 Then     '10 seconds left
            lblTime.Text = "10"

        End If

        If pbTimer.Value = 90 Then      '9 seconds left
            lblTime.Text = "9"

        End If

        If pbTimer.Value = 80 Then      '8 seconds left
            lblTime.Text = "8"

        End If

        If pbTimer.Value = 70 Then      '7 seconds left
            lblTime.Text = "7"

        End If

        If pbTimer.Value = 60 Then       '6 seconds left
            lblTime.Text = "6"

        End If

        If pbTimer.Value = 50 Then       '5 seconds left
            lblTime.Text = "5"

        End If

        If pbTimer.Value = 40 Then       '4 seconds left
            lblTime.Text = "4"

        End If

        If pbTimer.Value = 30 Then           '3 seconds left
            lblTime.Text = "3"

        End If

        If pbTimer.Value = 20 Then     '2 seconds left
            lblTime.Text = "2"

        End If

        If pbTimer.Value = 10 Then     '1 second left
            lblTime.Text = "1"

        End If


        ' Increment stops at the bar's minimum of 0, so this branch is reached once the 15 seconds
        ' run out. Running out of time ends the game the same way as a wrong answer on the last
        ' life.
        If pbTimer.Value = 0 Then       'No time is left
            lblTime.Text = "0"

            ' These values are the starting state for a new game: no skips, no extra time and one
            ' life. CreateText overwrites each file.
            Dim objWriter, objWriter1, objWriter2 As StreamWriter

            'Create/open text file
            objWriter1 = System.IO.File.CreateText("Skip.txt")

            'Create/open text file
            objWriter2 = System.IO.File.CreateText("MoreTime.txt")

            'Create/open text file
            objWriter = System.IO.File.CreateText("Lives.txt")

            'Write label into the text file 
            objWriter1.WriteLine("0")

            'Write label into the text file 
            objWriter2.WriteLine("0")

            'Write label into the text file 
            objWriter.WriteLine("1")


            objWriter1.Close()
            objWriter2.Close()
            objWriter.Close()

            Me.Close()
            frmGameOverScreen.Show()

        End If

    End Sub

    Private Sub picSkip_Click(sender As Object, e As EventArgs) Handles picSkip.Click

        ' The picture box is disabled at zero skips, and a disabled control raises no Click, so
        ' the count never goes below zero here.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1


        Dim objWriter As StreamWriter

        'Create/open text file
        objWriter = System.IO.File.CreateText("Skip.txt")

        'Write label into the text file 
        objWriter.WriteLine(lblRemainingSkips.Text)

        objWriter.Close()

        ' A skip moves on to the next question exactly like a correct answer.
        Me.Close()
        Form15.Show()

    End Sub

    Private Sub picMoreTime_Click(sender As Object, e As EventArgs) Handles picMoreTime.Click

        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1

        Dim objWriter As StreamWriter

        'Create/open text file
        objWriter = System.IO.File.CreateText("MoreTime.txt")

        'Write label into the text file 
        objWriter.WriteLine(lblRemainingMoreTime.Text)

        objWriter.Close()

        ' The label must be reset with the bar, because ticks only rewrite it at multiples of 10.
        lblTime.Text = "15"
        pbTimer.Value = 150

        'Only allow user to use MoreTime if they have any available
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub

    Private Sub btnAnswer1_Click(sender As Object, e As EventArgs) Handles btnAnswer1.Click

        'Determine whether the user has more than 1 life
        If lblLiveCount.Text > 1 Then
            ' A wrong answer with lives to spare keeps this question open and the countdown
            ' running. The new count is saved so the next form load reads it.
            lblLiveCount.Text = lblLiveCount.Text - 1

            Dim objWriter As StreamWriter

            'Create/open text file
            objWriter = System.IO.File.CreateText("Lives.txt")

            'Write label into the text file 
            objWriter.WriteLine(lblLiveCount.Text)

            objWriter.Close()

        Else
            ' Losing the last life resets the three files to a new game's values before the
            ' game-over screen is shown.
            Dim objWriter, objWriter1, objWriter2 As StreamWriter

            'Create/open text file
            objWriter1 = System.IO.File.CreateText("Skip.txt")

            'Create/open text file
            objWriter2 = System.IO.File.CreateText("MoreTime.txt")

            'Create/open text file
            objWriter = System.IO.File.CreateText("Lives.txt")

            'Write label into the text file 
            objWriter1.WriteLine("0")

            'Write label into the text file 
            objWriter2.WriteLine("0")

            'Write label into the text file 
            objWriter.WriteLine("1")


            objWriter1.Close()
            objWriter2.Close()
            objWriter.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If


    End Sub

    Private Sub btnAnswer2_Click(sender As Object, e As EventArgs) Handles btnAnswer2.Click

        'Determine whether the user has more than 1 life
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1

            Dim objWriter As StreamWriter

            'Create/open text file
            objWriter = System.IO.File.CreateText("Lives.txt")

            'Write label into the text file 
            objWriter.WriteLine(lblLiveCount.Text)

            objWriter.Close()

        Else
            Dim objWriter, objWriter1, objWriter2 As StreamWriter

            'Create/open text file
            objWriter1 = System.IO.File.CreateText("Skip.txt")

            'Create/open text file
            objWriter2 = System.IO.File.CreateText("MoreTime.txt")

            'Create/open text file
            objWriter = System.IO.File.CreateText("Lives.txt")

            'Write label into the text file 
            objWriter1.WriteLine("0")

            'Write label into the text file 
            objWriter2.WriteLine("0")

            'Write label into the text file 
            objWriter.WriteLine("1")


            objWriter1.Close()
            objWriter2.Close()
            objWriter.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub btnAnswer3_Click(sender As Object, e As EventArgs) Handles btnAnswer3.Click

        ' This is the correct answer: it moves on without touching lives, skips or extra time.
        Me.Close()
        Form15.Show()

    End Sub
End Class
