Public Class frmHelp
    'Back to the title screen
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        frmTitleScreen.Show()
        Me.Hide()

    End Sub
    'Resets the saved counters and starts the game
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        'Open each file for writing using StreamWriter
        Dim objWriter As System.IO.StreamWriter = System.IO.File.CreateText("Skip.txt")
        ' CreateText overwrites each file in the working directory, or creates it if it is
        ' missing.
        Dim objWriter2 As System.IO.StreamWriter = System.IO.File.CreateText("MoreTime.txt")
        Dim objWriter3 As System.IO.StreamWriter = System.IO.File.CreateText("Lives.txt")

        'Upon continuing, it resets the files to their starting values
        objWriter.WriteLine("0")
        objWriter2.WriteLine("0")
        ' Lives starts at 1, while the other two counters start at 0.
        objWriter3.WriteLine("1")

        'Closes the files
        objWriter.Close()
        objWriter2.Close()
        objWriter3.Close()

        'Proceeds to show the actual game
        Form1.Show()
        ' The files are closed before the game form is shown, so the reset values are already
        ' written.
        Me.Hide()
    End Sub
End Class
