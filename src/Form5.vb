' A timed question screen that reads the life, skip and more-time counts from three one-line text
' files, shows them in labels and counts down on a progress bar. All three answer buttons behave
' alike: each either takes a life and saves it to Lives.txt, or, on the last life, resets all
' three files and opens the game-over form. The countdown reaching zero does the same reset. The
' labels' text is the working state, converted to and from numbers implicitly whenever it is
' compared or decremented.
Imports System.IO
Public Class Form5

    Private Sub Form5_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim DataIn, DataIn2, DataIn3 As StreamReader
        ' The relative file names resolve against the process's current directory, so all reads
        ' and writes here share whatever folder that is.
        DataIn = File.OpenText("Lives.txt")
        lblLiveCount.Text = DataIn.ReadLine
        DataIn.Close()
        DataIn3 = File.OpenText("Skip.txt")
        lblRemainingSkips.Text = DataIn3.ReadLine
        ' The label text is converted to a number for the comparison: "2" enables the picture, "0"
        ' disables it, and non-numeric text makes the conversion throw.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        DataIn3.Close()
        DataIn2 = File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = DataIn2.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        DataIn2.Close()
        ' The label starts at 15 on the assumption that the bar starts at 150, the value
        ' picMoreTime_Click restores.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(sender As System.Object, e As System.EventArgs) Handles tmrTimer.Tick
        ' Each tick lowers the bar by one, and the label only changes when the value lands on a
        ' multiple of ten, showing value divided by ten; for example, 140 shows "14".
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
        ' Running out of time counts as a loss and applies the same reset as a wrong answer on the
        ' last life: 0 skips, 0 more-time and 1 life are written for the next game.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim DataOut1, DataOut2, DataOut3 As StreamWriter
            DataOut1 = File.CreateText("Skip.txt")

            DataOut2 = File.CreateText("MoreTime.txt")

            DataOut3 = File.CreateText("Lives.txt")
            DataOut1.WriteLine("0")
            DataOut2.WriteLine("0")
            DataOut3.WriteLine("1")
            DataOut1.Close()

            DataOut2.Close()

            DataOut3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub picSkip_Click(sender As System.Object, e As System.EventArgs) Handles picSkip.Click
        ' Subtracting converts the text to a number and back, so "2" becomes "1". The enabled
        ' state is not rechecked because the form closes straight after.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        Dim DataOut As StreamWriter
        DataOut = File.CreateText("Skip.txt")
        DataOut.WriteLine(lblRemainingSkips.Text)
        DataOut.Close()
        Me.Close()
        Form6.Show()
    End Sub

    Private Sub picMoreTime_Click(sender As System.Object, e As System.EventArgs) Handles picMoreTime.Click
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        Dim DataOut As StreamWriter
        DataOut = File.CreateText("MoreTime.txt")
        DataOut.WriteLine(lblRemainingMoreTime.Text)
        DataOut.Close()
        ' The label and the bar are reset together so the tick thresholds line up again from 15.
        lblTime.Text = "15"
        pbTimer.Value = 150
        ' This is rechecked after spending, so using the last one, "1" becoming "0", disables the
        ' picture.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    Private Sub btnAnswer1_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer1.Click
        ' Above one life, a wrong answer costs a life and saves it; "3" becomes "2". At one life
        ' there is no decrement; the game-over reset runs instead.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim DataOut4 As StreamWriter
            DataOut4 = File.CreateText("Lives.txt")
            DataOut4.WriteLine(lblLiveCount.Text)
            DataOut4.Close()
        Else
            Dim DataOut1, DataOut2, DataOut3 As StreamWriter
            DataOut1 = File.CreateText("Skip.txt")
            DataOut2 = File.CreateText("MoreTime.txt")
            DataOut3 = File.CreateText("Lives.txt")
            DataOut1.WriteLine("0")
            DataOut2.WriteLine("0")
            DataOut3.WriteLine("1")
            DataOut1.Close()

            DataOut2.Close()

            DataOut3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub btnAnswer2_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer2.Click
        ' This follows the same life-or-reset rule as btnAnswer1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim DataOut4 As StreamWriter
            DataOut4 = File.CreateText("Lives.txt")
            DataOut4.WriteLine(lblLiveCount.Text)
            DataOut4.Close()
        Else
            Dim DataOut1, DataOut2, DataOut3 As StreamWriter
            DataOut1 = File.CreateText("Skip.txt")
            DataOut2 = File.CreateText("MoreTime.txt")
            DataOut3 = File.CreateText("Lives.txt")
            DataOut1.WriteLine("0")
            DataOut2.WriteLine("0")
            DataOut3.WriteLine("1")
            DataOut1.Close()

            DataOut2.Close()

            DataOut3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub btnAnswer3_Click(sender As System.Object, e As System.EventArgs) Handles btnAnswer3.Click
        ' This follows the same life-or-reset rule as btnAnswer1.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim DataOut4 As StreamWriter
            DataOut4 = File.CreateText("Lives.txt")
            DataOut4.WriteLine(lblLiveCount.Text)
            DataOut4.Close()
        Else
            Dim DataOut1, DataOut2, DataOut3 As StreamWriter
            DataOut1 = File.CreateText("Skip.txt")
            DataOut2 = File.CreateText("MoreTime.txt")
            DataOut3 = File.CreateText("Lives.txt")
            DataOut1.WriteLine("0")
            DataOut2.WriteLine("0")
            DataOut3.WriteLine("1")
            DataOut1.Close()
            DataOut2.Close()
            DataOut3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    ''' <summary>
    ''' This moves to Form6 like a skip, but it neither decrements the skip count nor writes any
    ''' file.
    ''' </summary>
    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        Me.Close()
        Form6.Show()
    End Sub
End Class
