''' <summary>
''' Serves as the game's title screen, starting looping background music when it loads and acting as
''' a hub to the help and credits forms. Each navigation button shows the target form and only hides
''' this one. Clicking either troll picture rewrites the title and disables the quit button.
''' </summary>
Public Class frmTitleScreen
    'Sets the background music for the title screen    
    Private Sub frmTitleScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PlayFormBackgroundMusic()
    End Sub
    Public Sub PlayFormBackgroundMusic()
        ' BackgroundLoop returns at once and keeps repeating the sound until it is stopped or
        ' another sound replaces it.
        My.Computer.Audio.Play(My.Resources.revolve, AudioPlayMode.BackgroundLoop)
    End Sub

    'Exits out of the game or program
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        End
    End Sub

    Private Sub picTrollFace1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrollFace1.Click
        'easter egg
        lblTitle.Text = "TROLLS INTEGRATED"
        lblInvis.Text = "Trololololol"
        ' Nothing in this class re-enables quit, so it stays off for the life of this form
        ' instance.
        btnQuit.Enabled = False
    End Sub

    Private Sub picTrollFace2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrollFace2.Click
        'easter egg
        lblTitle.Text = "INTEGRATED TROLLS"
        lblInvis.Text = "Trololololol"
        btnQuit.Enabled = False
    End Sub

    Private Sub btnCredits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredits.Click
        frmCreditsScreen.Show()
        Me.Hide()
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        frmHelp.Show()
        ' Hiding rather than closing keeps the instance alive, so help's back button returns to it
        ' with any easter-egg changes intact.
        Me.Hide()
    End Sub
End Class
