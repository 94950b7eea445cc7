''' <summary>
''' info_KartyPamieciowaGra (the card names the user gives, saved by its button, and the progress
''' charts) as the dialog of random training: its button then starts the card spread of
''' KartyPamieciowaGra_forma, which reads those names.
''' </summary>
Public Class polozeniekart_info
    Inherits info_KartyPamieciowaGra

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Dim poziom As Integer = losowe_dialog_baza.PoziomStartowy("Techniki_pamieciowe_cwiczenie10", 1)
            losowe_dialog_baza.DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_PolozenieKart)
            losowe_treningi.TechnikiPamieciowe_PolozenieKart.Start(poziom)
        End If
    End Sub
End Class
