' Runs one timed question screen whose skip, extra-time and life counts live in Lives.txt,
' Skip.txt and MoreTime.txt, resolved against the current working directory. Load copies each
' file's first line into a label, and every later change to a count is written straight back to
' its file, so the next form reads current values. A progress-bar countdown and the three answer
' buttons can end the game; both paths reset the files to 0 skips, 0 extra time and 1 life before
' the game-over form opens. Skipping, or clicking the question label, closes this form and opens
' Form3.
Imports System.IO
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SRLives As StreamReader
        SRLives = File.OpenText("Lives.txt")
        lblLiveCount.Text = SRLives.ReadLine
        SRLives.Close()

        Dim SRSkips As StreamReader
        SRSkips = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = SRSkips.ReadLine()
        ' The label text is converted to a number late-bound for this comparison, so the file line
        ' must hold numeric text; with a count of 0 the skip picture is disabled.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        SRSkips.Close()

        Dim SRMoreTime As StreamReader
        SRMoreTime = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = SRMoreTime.ReadLine()
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        SRMoreTime.Close()

        ' The label starts at 15 while the bar counts down in units of ten per displayed value,
        ' matching the 150 the extra-time handler restores.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub
    'Timer Functionality
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' Each tick removes one unit from the bar, and the checks below update the label only on
        ' exact multiples of ten. For example, 150 ticks down to 140 before the label changes from
        ' 15 to 14.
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
        ' Reaching 0 is treated like losing the last life: the three files are overwritten with
        ' the starting values, and this form is replaced by the game-over form.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim SWSkip As StreamWriter
            SWSkip = File.CreateText("Skip.txt")

            Dim SWMoreTime As StreamWriter
            SWMoreTime = File.CreateText("MoreTime.txt")

            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")

            ' CreateText truncates any existing file, so each file ends up holding exactly one
            ' line.
            SWSkip.WriteLine("0")
            SWMoreTime.WriteLine("0")
            SWLives.WriteLine("1")

            SWSkip.Close()
            SWMoreTime.Close()
            SWLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub
    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        ' The decremented count is persisted before the form closes, so Form3 and any later screen
        ' see one fewer skip.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        Dim SWSkip As StreamWriter
        SWSkip = File.CreateText("Skip.txt")
        SWSkip.WriteLine(lblRemainingSkips.Text)
        SWSkip.Close()
        Me.Close()
        Form3.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        ' The count is decremented without a lower-bound check here, because the button is
        ' disabled once the count reaches 0.
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        Dim SWMoreTime As StreamWriter
        SWMoreTime = File.CreateText("MoreTime.txt")
        SWMoreTime.WriteLine(lblRemainingMoreTime.Text)
        SWMoreTime.Close()

        lblTime.Text = "15"
        ' Restoring both the label and the bar lets the countdown restart from the top, keeping
        ' the tick-to-label mapping consistent.
        pbTimer.Value = 150

        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If

    End Sub

    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click

        ' A life is deducted only while more than one remains. For example, 3 becomes 2 and is
        ' saved, but at 1 the game ends instead of writing 0. The other two answer buttons repeat
        ' this logic exactly.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")
            SWLives.WriteLine(lblLiveCount.Text)
            SWLives.Close()
        Else
            Dim SWSkip As StreamWriter
            SWSkip = File.CreateText("Skip.txt")

            Dim SWMoreTime As StreamWriter
            SWMoreTime = File.CreateText("MoreTime.txt")

            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")

            SWSkip.WriteLine("0")
            SWMoreTime.WriteLine("0")
            SWLives.WriteLine("1")

            SWSkip.Close()
            SWMoreTime.Close()
            SWLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click

        ' Same rule as the first answer button: 2 lives becomes 1, but 1 life triggers the reset
        ' and the game-over form.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")
            SWLives.WriteLine(lblLiveCount.Text)
            SWLives.Close()
        Else
            Dim SWSkip As StreamWriter
            SWSkip = File.CreateText("Skip.txt")

            Dim SWMoreTime As StreamWriter
            SWMoreTime = File.CreateText("MoreTime.txt")

            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")

            SWSkip.WriteLine("0")
            SWMoreTime.WriteLine("0")
            SWLives.WriteLine("1")

            SWSkip.Close()
            SWMoreTime.Close()
            SWLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click

        ' Same rule again, so any of the three answers costs a life when clicked.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")
            SWLives.WriteLine(lblLiveCount.Text)
            SWLives.Close()
        Else
            Dim SWSkip As StreamWriter
            SWSkip = File.CreateText("Skip.txt")

            Dim SWMoreTime As StreamWriter
            SWMoreTime = File.CreateText("MoreTime.txt")

            Dim SWLives As StreamWriter
            SWLives = File.CreateText("Lives.txt")

            SWSkip.WriteLine("0")
            SWMoreTime.WriteLine("0")
            SWLives.WriteLine("1")

            SWSkip.Close()
            SWMoreTime.Close()
            SWLives.Close()

            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub lblQuestionNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuestionNo.Click
        ' Moves to Form3 without changing any count or file, unlike the skip picture, which spends
        ' a skip.
        Me.Close()
        Form3.Show()
    End Sub

End Class
