''' <summary>
''' A form whose only action is closing itself from Button1.
''' </summary>
Public Class odTylu_punkty

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
