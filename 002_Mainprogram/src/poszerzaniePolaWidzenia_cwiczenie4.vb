''' <summary>
''' Host window that zaslonka refreshes after a flash. Nothing in the first commit opens it or gives
''' it a board, so Refresh_me only redraws it.
''' </summary>
Public Class poszerzaniePolaWidzenia_cwiczenie4

    Public Sub Refresh_me()
        Me.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
