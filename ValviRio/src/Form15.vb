''' <summary>
''' Shown whenever the hub hides itself; its one button brings the hub back.
''' </summary>
Public Class Form15

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form30.Show()
        Me.Close()
    End Sub
End Class
