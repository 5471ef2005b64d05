Public Class frmMenu
    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        ' The menu starts play, so Form1 counts down at once. Hidden, not closed: it is the main
        ' form, and GameOver shows it again.
        active = True
        Me.Hide()
        Form1.Show()
    End Sub
End Class
