''' <summary>
''' Artemis Media Player. The tracklist dialog (Form28) sets the player's URL when its OK is pressed.
''' </summary>
Public Class Form20

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form28.Show()
    End Sub
End Class
