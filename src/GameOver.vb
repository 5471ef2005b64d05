''' <summary>
''' Shows the end-of-game screen, filling its labels from the shared score and cause values on load,
''' and returns to the menu form when Button1 is clicked.
''' </summary>
Public Class GameOver
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frmMenu.Show()
    End Sub

    Private Sub GameOver_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblScore.Text = "Score: " & score

        ' A cause other than 1, 2 or 3 leaves lblCause unchanged.
        If cause = 1 Then
            lblCause.ForeColor = Color.Lime
            lblCause.Text = "       Crashed!"
        ElseIf cause = 2 Then
            lblCause.ForeColor = Color.Red
            lblCause.Text = " Too many apples! "
        ElseIf cause = 3 Then
            lblCause.ForeColor = Color.FromArgb(255, 128, 0)
            lblCause.Text = "Too many chickens!"
        End If

    End Sub

End Class
