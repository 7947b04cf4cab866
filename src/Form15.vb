''' <summary>
''' A pointer maze game in which the player steers the mouse through a chain of checkpoint labels
''' before a progress-bar countdown runs out. Entering a wall label, pressing or releasing a button
''' over the course, or entering lblTROLLED sends the pointer back near Panel1's top-left corner
''' through MoveToStart. Each checkpoint hides itself, shows one more wall label and the next
''' checkpoint, and jumps the pointer to that checkpoint's column through Move2 to Move7. Because a
''' hidden control gets no MouseEnter, checkpoints can only be reached in order. Reaching lblFinish
''' opens Form16, while ninety timer ticks end the game on frmGameOverScreen.
''' </summary>
Public Class Form15

    Private Sub MoveToStart()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = 50
        y = 50
        point = Panel1.Location
        ' Point is a structure, so Offset changes only this local copy and leaves Panel1 where it
        ' is; with Panel1 at (12, 30) the result is (62, 80).
        point.Offset(x, y)

        ' PointToScreen maps form client coordinates, so this lands on the panel only while
        ' Panel1's parent is the form, since Location is measured in parent coordinates.
        Cursor.Position = Me.PointToScreen(point)
    End Sub

    ''' <summary>
    ''' Like MoveToStart, the offsets in Move2 to Move7 are relative to Panel1 and are turned into
    ''' screen coordinates. x is the middle of the checkpoint that each leads to (lblContinue2 for
    ''' Move2, ... lblContinue7 for Move7), so the pointer lands in its column at any scale of the form.
    ''' </summary>
    Private Sub Move2()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        ' Integer division picks the middle column, so a label with Left 200 and Width 41 gives
        ' 200 + 20 = 220.
        x = lblContinue2.Left + lblContinue2.Width \ 2
        ' The y offset alternates between 350 for even-numbered moves and 50 for odd ones, so each
        ' jump lands in the other row of the course.
        y = 350
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Private Sub Move3()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = lblContinue3.Left + lblContinue3.Width \ 2
        y = 50
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Private Sub Move4()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = lblContinue4.Left + lblContinue4.Width \ 2
        y = 350
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Private Sub Move5()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = lblContinue5.Left + lblContinue5.Width \ 2
        y = 50
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Private Sub Move6()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = lblContinue6.Left + lblContinue6.Width \ 2
        y = 350
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Private Sub Move7()
        Dim x As Integer
        Dim y As Integer
        Dim point As Point

        x = lblContinue7.Left + lblContinue7.Width \ 2
        y = 50
        point = Panel1.Location
        point.Offset(x, y)

        Cursor.Position = Me.PointToScreen(point)
    End Sub

    Public Sub New()

        InitializeComponent()
        ' Move2 runs last here, but Load calls MoveToStart again when the form loads, so the
        ' pointer ends at the start position.
        MoveToStart()
        Move2()

    End Sub

    Private Sub Form15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTime.Text = "9"
        ' Each tick adds one to pbTimer, so the time the player has depends on the timer interval
        ' and ninety ticks.
        tmrTimer.Enabled = True
        MoveToStart()
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' A ProgressBar's Increment stops at its Maximum, and the label shows 9 minus Value
        ' divided by 10 at each multiple of ten, so Value 30 shows "6".
        pbTimer.Increment(1)

        If pbTimer.Value = 0 Then
            lblTime.Text = "9"
        End If

        If pbTimer.Value = 10 Then
            lblTime.Text = "8"
        End If

        If pbTimer.Value = 20 Then
            lblTime.Text = "7"
        End If

        If pbTimer.Value = 30 Then
            lblTime.Text = "6"
        End If

        If pbTimer.Value = 40 Then
            lblTime.Text = "5"
        End If

        If pbTimer.Value = 50 Then
            lblTime.Text = "4"
        End If

        If pbTimer.Value = 60 Then
            lblTime.Text = "3"
        End If

        If pbTimer.Value = 70 Then
            lblTime.Text = "2"
        End If

        If pbTimer.Value = 80 Then
            lblTime.Text = "1"
        End If

        ' Value 90 is the loss: the label reads 0, this form closes, then the game-over form
        ' opens.
        If pbTimer.Value = 90 Then
            lblTime.Text = "0"
            Me.Close()
            frmGameOverScreen.Show()
        End If
    End Sub

    Private Sub wall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseEnter, Label7.MouseEnter, Label11.MouseEnter, Label1.MouseEnter, Label6.MouseEnter, Label2.MouseEnter, Label5.MouseEnter, Label8.MouseEnter, Label9.MouseEnter, Label10.MouseEnter
        ' Once shown, lblTROLLED stays visible, because no handler in this class hides it again.
        MoveToStart()
        lblTROLLED.Visible = True
    End Sub

    Private Sub panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseDown, Label7.MouseDown, Label5.MouseDown, Label11.MouseDown, Label1.MouseDown, Label6.MouseDown, Label3.MouseDown, Label2.MouseDown, Panel1.MouseDown, Label8.MouseDown, Label10.MouseDown
        ' Panel1 is included here, so a press anywhere on the course, not only on a wall, sends
        ' the pointer back.
        MoveToStart()
    End Sub

    Private Sub panel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseUp, Label7.MouseUp, Label5.MouseUp, Label11.MouseUp, Label1.MouseUp, Label6.MouseUp, Label3.MouseUp, Label2.MouseUp, Panel1.MouseUp, Label8.MouseUp, Label10.MouseUp
        MoveToStart()
    End Sub

    Private Sub lblContinue_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue.MouseEnter
        ' Hiding the checkpoint first stops it from firing again, and Label5 becomes a wall, since
        ' it is also in the wall handler's list.
        lblContinue.Visible = False
        Label5.Visible = True
        lblContinue2.Visible = True
        ' The jump places the pointer in lblContinue2's column, in the row that Move2 chooses,
        ' rather than leaving it where the checkpoint was entered.
        Move2()
    End Sub

    Private Sub cont2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue2.MouseEnter
        lblContinue2.Visible = False
        Label6.Visible = True
        lblContinue3.Visible = True
        Move3()
    End Sub

    Private Sub cont3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue3.MouseEnter
        lblContinue3.Visible = False
        Label7.Visible = True
        lblContinue4.Visible = True
        Move4()
    End Sub

    Private Sub cont4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue4.MouseEnter
        lblContinue4.Visible = False
        Label8.Visible = True
        lblContinue5.Visible = True
        Move5()
    End Sub

    Private Sub cont5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue5.MouseEnter
        lblContinue5.Visible = False
        Label9.Visible = True
        lblContinue6.Visible = True
        Move6()
    End Sub

    Private Sub cont6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue6.MouseEnter
        lblContinue6.Visible = False
        Label10.Visible = True
        lblContinue7.Visible = True
        Move7()
    End Sub

    Private Sub cont7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContinue7.MouseEnter
        lblContinue7.Visible = False
        ' Label5 to Label10 are the walls the checkpoints revealed, and hiding them all opens the
        ' way to lblFinish without moving the pointer.
        Label5.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        lblFinish.Visible = True
    End Sub

    Private Sub lblFinish_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFinish.MouseEnter
        ' Form16 is shown before this form closes, so the next screen exists before this one is
        ' gone.
        Form16.Show()
        Me.Close()

    End Sub

    Private Sub lblTROLLED_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTROLLED.MouseEnter
        ' lblTROLLED acts as one more wall, so entering the message also resets the pointer.
        MoveToStart()
    End Sub
End Class
