''' <summary>
''' A quiz question screen that keeps the lives, skip and extra-time counts in three text files. On
''' load it reads each file into a label, and it writes a file back whenever its count changes. A
''' timer drains a progress bar and shows the seconds left. Running out of time, or a wrong answer
''' at one life, rewrites all three files and opens the game-over form. A correct answer or a skip
''' moves on to Form11. The labels themselves hold the counts, so their text is implicitly converted
''' to a number for every comparison and arithmetic step.
''' </summary>
Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StreamReaderObject As IO.StreamReader
        ' Only the first line of each file is read, and it becomes the label text unchanged;
        ' OpenText throws if the file is absent.
        StreamReaderObject = IO.File.OpenText("Lives.txt")
        lblLiveCount.Text = StreamReaderObject.ReadLine
        StreamReaderObject.Close()

        Dim StreamReaderObject2 As IO.StreamReader
        StreamReaderObject2 = IO.File.OpenText("Skip.txt")
        lblRemainingSkips.Text = StreamReaderObject2.ReadLine
        ' Comparing label text with 0 converts it to a number, so a non-numeric first line throws
        ' here; a stored count of 0 disables the skip picture.
        If lblRemainingSkips.Text > 0 Then
            picSkip.Enabled = True
        Else
            picSkip.Enabled = False
        End If
        StreamReaderObject2.Close()

        Dim StreamReaderObject3 As IO.StreamReader
        StreamReaderObject3 = IO.File.OpenText("MoreTime.txt")
        lblRemainingMoreTime.Text = StreamReaderObject3.ReadLine
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
        StreamReaderObject3.Close()


        ' The label starts at 15, and ticks only change it when the bar reaches a multiple of ten.
        lblTime.Text = "15"
        tmrTimer.Enabled = True
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' Each tick lowers the bar by one, and the label changes every ten steps: from 150, ten
        ' ticks reach 140 and the label reads 14, so one shown second spans ten ticks.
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
        ' Time out rewrites the files to zero skips, zero extra time and one life before this form
        ' closes and the game-over form opens; CreateText replaces any earlier contents.
        If pbTimer.Value = 0 Then
            lblTime.Text = "0"
            Dim StreamWriterObject As IO.StreamWriter
            Dim StreamWriterObject1 As IO.StreamWriter
            Dim StreamWriterObject3 As IO.StreamWriter
            StreamWriterObject = IO.File.CreateText("Skip.txt")
            StreamWriterObject1 = IO.File.CreateText("MoreTime.txt")
            StreamWriterObject3 = IO.File.CreateText("Lives.txt")
            StreamWriterObject.WriteLine("0")
            StreamWriterObject1.WriteLine("0")
            StreamWriterObject3.WriteLine("1")
            StreamWriterObject.Close()
            StreamWriterObject1.Close()
            StreamWriterObject3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If

    End Sub

    Private Sub picSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSkip.Click
        ' The text is converted to a number, decremented and stored back as text. The picture is
        ' enabled only while the count is above 0, so the count here starts positive.
        lblRemainingSkips.Text = lblRemainingSkips.Text - 1
        Dim StreamWriterObject As IO.StreamWriter
        StreamWriterObject = IO.File.CreateText("Skip.txt")
        StreamWriterObject.WriteLine(lblRemainingSkips.Text)
        StreamWriterObject.Close()
        Me.Close()
        Form11.Show()
    End Sub

    Private Sub picMoreTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreTime.Click
        lblRemainingMoreTime.Text = lblRemainingMoreTime.Text - 1
        Dim StreamWriterObject As IO.StreamWriter
        StreamWriterObject = IO.File.CreateText("MoreTime.txt")
        StreamWriterObject.WriteLine(lblRemainingMoreTime.Text)
        StreamWriterObject.Close()
        lblTime.Text = "15"
        ' Setting the bar back to 150 restarts the countdown at 15 shown seconds, in step with the
        ' label set just above.
        pbTimer.Value = 150
        ' Once the last extra-time use is spent, the count reads 0 and the picture is disabled.
        If lblRemainingMoreTime.Text > 0 Then
            picMoreTime.Enabled = True
        Else
            picMoreTime.Enabled = False
        End If
    End Sub

    Private Sub btnAnswer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer1.Click
        ' With a numeric operand, + adds numerically, so a label reading "3" becomes 4 rather than
        ' "31"; the new count is saved before moving on to Form11.
        lblLiveCount.Text = lblLiveCount.Text + 1
        Dim StreamWriterObject As IO.StreamWriter
        StreamWriterObject = IO.File.CreateText("Lives.txt")
        StreamWriterObject.WriteLine(lblLiveCount.Text)
        StreamWriterObject.Close()
        Me.Close()
        Form11.Show()
    End Sub

    Private Sub btnAnswer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer2.Click
        ' With more than one life, e.g. 2, the count drops to 1 and is saved, and this form stays
        ' open with the timer still running. At one life, the same reset as on time out happens
        ' instead.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim StreamWriterObject As IO.StreamWriter
            StreamWriterObject = IO.File.CreateText("Lives.txt")
            StreamWriterObject.WriteLine(lblLiveCount.Text)
            StreamWriterObject.Close()
        Else
            Dim StreamWriterObject As IO.StreamWriter
            Dim StreamWriterObject1 As IO.StreamWriter
            Dim StreamWriterObject3 As IO.StreamWriter
            StreamWriterObject = IO.File.CreateText("Skip.txt")
            StreamWriterObject1 = IO.File.CreateText("MoreTime.txt")
            StreamWriterObject3 = IO.File.CreateText("Lives.txt")
            StreamWriterObject.WriteLine("0")
            StreamWriterObject1.WriteLine("0")
            StreamWriterObject3.WriteLine("1")
            StreamWriterObject.Close()
            StreamWriterObject1.Close()
            StreamWriterObject3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub btnAnswer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswer3.Click
        ' Handled exactly like btnAnswer2: lose a life, or reset the files and end the game at the
        ' last life.
        If lblLiveCount.Text > 1 Then
            lblLiveCount.Text = lblLiveCount.Text - 1
            Dim StreamWriterObject As IO.StreamWriter
            StreamWriterObject = IO.File.CreateText("Lives.txt")
            StreamWriterObject.WriteLine(lblLiveCount.Text)
            StreamWriterObject.Close()
        Else
            Dim StreamWriterObject As IO.StreamWriter
            Dim StreamWriterObject1 As IO.StreamWriter
            Dim StreamWriterObject3 As IO.StreamWriter
            StreamWriterObject = IO.File.CreateText("Skip.txt")
            StreamWriterObject1 = IO.File.CreateText("MoreTime.txt")
            StreamWriterObject3 = IO.File.CreateText("Lives.txt")
            StreamWriterObject.WriteLine("0")
            StreamWriterObject1.WriteLine("0")
            StreamWriterObject3.WriteLine("1")
            StreamWriterObject.Close()
            StreamWriterObject1.Close()
            StreamWriterObject3.Close()
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub
End Class
