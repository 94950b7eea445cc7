''' <summary>
''' On load, justifies Label1's text using its own Zasoby helper instance.
''' </summary>
Public Class cwicz_menuGlowne
    Dim ZASOBY As New Zasoby
    Private Sub cwicz_menuGlowne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZASOBY.textJustify(Label1)
    End Sub
End Class
