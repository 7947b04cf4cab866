''' <summary>
''' A mouse maze in which the pointer is put at a fixed point inside Panel1 when the form appears,
''' and again whenever it enters Label1 to Label10 or a mouse button goes down or up over Panel1,
''' those labels or lblInvis. Entering lblContinue1 or lblTroll reveals lblContinue2, lblInvis and
''' lblInfo, then sends the pointer back to the start. Entering lblContinue2 shows Form4 and closes
''' this form. Every reset goes through MoveToStart.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Builds the start point from Panel1's top-left corner and moves the pointer there, for
    ''' example a panel at (12, 20) gives the client point (62, 70).
    ''' </summary>
    Private Sub MoveToStart()

        Dim start As Point

        start = Panel1.Location

        ' Point is a structure, so Offset changes only this local copy and leaves Panel1 where it
        ' is.
        start.Offset(50, 50)

        ' Cursor.Position takes screen coordinates while Location is relative to Panel1's parent,
        ' so the form's PointToScreen maps it correctly when that parent is the form's client
        ' area.
        System.Windows.Forms.Cursor.Position = PointToScreen(start)

    End Sub

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The pointer is placed once the form is on screen, as only then does PointToScreen give the
    ''' window's final place.
    ''' </summary>
    Private Sub Form3_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        MoveToStart()

    End Sub

    Private Sub lblContinue_MouseEnter(sender As Object, e As EventArgs) Handles lblContinue1.MouseEnter

        ' A disabled label raises no further MouseEnter, so this handler runs at most once.
        lblContinue1.Enabled = False

        lblContinue1.Text = "JK"

        lblContinue2.Enabled = True

        lblContinue2.Visible = True

        lblInvis.Visible = True

        lblInfo.Visible = True

        ' The pointer goes back to the start after the new labels appear, so lblContinue2 has to
        ' be reached by crossing the maze again.
        MoveToStart()

    End Sub

    Private Sub wall_MouseEnter(sender As Object, e As EventArgs) Handles Label10.MouseEnter, _
                                                                          Label9.MouseEnter, _
                                                                          Label8.MouseEnter, _
                                                                          Label7.MouseEnter, _
                                                                          Label6.MouseEnter, _
                                                                          Label5.MouseEnter, _
                                                                          Label4.MouseEnter, _
                                                                          Label3.MouseEnter, _
                                                                          Label2.MouseEnter, _
                                                                          Label1.MouseEnter

        MoveToStart()

    End Sub

    Private Sub troll_MouseEnter(sender As Object, e As EventArgs) Handles lblTroll.MouseEnter

        ' Does the same reveal as lblContinue_MouseEnter, but lblTroll stays enabled, so entering
        ' it again repeats these steps and another reset.
        lblTroll.Text = "KEK"

        lblContinue1.Enabled = False

        lblContinue1.Text = "KEK"

        lblContinue2.Enabled = True

        lblContinue2.Visible = True

        lblInvis.Visible = True

        lblInfo.Visible = True

        MoveToStart()

    End Sub

    Private Sub invis_MouseEnter(sender As Object, e As EventArgs) Handles lblInvis.MouseEnter

        ' Once hidden, lblInvis gets no mouse events, so its MouseDown and MouseUp resets stop,
        ' and nothing here shows it again.
        lblInvis.Visible = False

        lblInfo.Text = "Or are you? KEK"

    End Sub

    Private Sub finish_MouseEnter(sender As Object, e As EventArgs) Handles lblContinue2.MouseEnter

        ' Form4 is the project's default instance, and it is shown before this form closes.
        Form4.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' e.Button is not checked, so any button resets, and with the MouseUp handler below one click
    ''' resets the pointer twice to the same point.
    ''' </summary>
    Private Sub panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown, _
                                                                               Label10.MouseDown, _
                                                                               Label9.MouseDown, _
                                                                               Label8.MouseDown, _
                                                                               Label7.MouseDown, _
                                                                               Label6.MouseDown, _
                                                                               Label5.MouseDown, _
                                                                               Label4.MouseDown, _
                                                                               Label3.MouseDown, _
                                                                               Label2.MouseDown, _
                                                                               Label1.MouseDown, _
                                                                               lblInvis.MouseDown

        MoveToStart()

    End Sub

    Private Sub panel_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel1.MouseUp, _
                                                                             Label10.MouseUp, _
                                                                             Label9.MouseUp, _
                                                                             Label8.MouseUp, _
                                                                             Label7.MouseUp, _
                                                                             Label6.MouseUp, _
                                                                             Label5.MouseUp, _
                                                                             Label4.MouseUp, _
                                                                             Label3.MouseUp, _
                                                                             Label2.MouseUp, _
                                                                             Label1.MouseUp, _
                                                                             lblInvis.MouseUp

        ' Releasing over the panel, a wall label or lblInvis resets the pointer as well.
        MoveToStart()

    End Sub

End Class
