Public Class frmCreditsScreen
    'Back to the title screen
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        frmTitleScreen.Show()
        Me.Hide()
    End Sub
End Class
