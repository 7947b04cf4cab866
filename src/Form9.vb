''' <summary>
''' Runs a maze in which the pointer must reach lblFinish without touching the labels Label1 to
''' Label8. MoveToStart warps the system pointer to one fixed spot worked out from Panel1's
''' location. It runs once when the form is shown, whenever the pointer enters one of those labels,
''' and on every mouse press or release over Panel1 or them. Entering lblFinish opens the default
''' instance of Form10 and closes this form.
''' </summary>
Public Class Form9

    Private Sub MoveToStart()

        Dim start As Point

        ' Point is a structure, so start is a copy and the Offset below moves only it, never
        ' Panel1.
        start = Panel1.Location

        ' Panel1 sits at client (-3, 0), so the offset gives (47, 50), just inside the left wall
        ' Label3 and the top wall Label1.
        start.Offset(50, 50)

        ' PointToScreen turns the client point into the screen coordinates that Cursor.Position
        ' needs, and the move takes effect at once.
        System.Windows.Forms.Cursor.Position = PointToScreen(start)

    End Sub

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The pointer is placed once the form is on screen, as only then does PointToScreen give the
    ''' window's final place.
    ''' </summary>
    Private Sub Form9_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        MoveToStart()

    End Sub

    Private Sub wall_MouseEnter(sender As Object, e As EventArgs) Handles Label8.MouseEnter, _
                                                                          Label7.MouseEnter, _
                                                                          Label6.MouseEnter, _
                                                                          Label5.MouseEnter, _
                                                                          Label4.MouseEnter, _
                                                                          Label3.MouseEnter, _
                                                                          Label2.MouseEnter, _
                                                                          Label1.MouseEnter

        ' Touching any wall restarts the run from the same spot, wherever the pointer was.
        MoveToStart()

    End Sub

    Private Sub finish_MouseEnter(sender As Object, e As EventArgs) Handles lblFinish.MouseEnter

        ' Form10 is shown before this form closes, so one screen stays open throughout the change.
        Form10.Show()
        ' Close disposes a form opened with Show, so a later use of the default Form9 builds a
        ' fresh instance.
        Me.Close()

    End Sub

    Private Sub panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown, _
                                                                               Label8.MouseDown, _
                                                                               Label7.MouseDown, _
                                                                               Label6.MouseDown, _
                                                                               Label5.MouseDown, _
                                                                               Label4.MouseDown, _
                                                                               Label3.MouseDown, _
                                                                               Label2.MouseDown, _
                                                                               Label1.MouseDown

        ' Pressing a button over Panel1 itself, not only over a wall, also restarts the run.
        MoveToStart()

    End Sub

    Private Sub panel_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel1.MouseUp, _
                                                                             Label8.MouseUp, _
                                                                             Label7.MouseUp, _
                                                                             Label6.MouseUp, _
                                                                             Label5.MouseUp, _
                                                                             Label4.MouseUp, _
                                                                             Label3.MouseUp, _
                                                                             Label2.MouseUp, _
                                                                             Label1.MouseUp

        ' Releasing a button restarts the run too, so a single click over the maze area warps the
        ' pointer twice.
        MoveToStart()

    End Sub

End Class
