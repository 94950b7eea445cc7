''' <summary>
''' Info_kolejnosczapamietywanie (text, help and progress charts of Techniki_pamieciowe_cwiczenie6)
''' as the dialog of random training: its button also starts KolejnoscElementow_cwiczenie.
''' </summary>
Public Class Dialog_kolejnoscElementow
    Inherits Info_kolejnosczapamietywanie

    Private Sub Start_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Application.OpenForms().OfType(Of losowe_treningi).Any Then
            Dim poziom As Integer = losowe_dialog_baza.PoziomStartowy("Techniki_pamieciowe_cwiczenie6", 1)
            losowe_dialog_baza.DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_KolejnoscElementow)
            losowe_treningi.TechnikiPamieciowe_KolejnoscElementow.start(poziom)
        End If
    End Sub
End Class
