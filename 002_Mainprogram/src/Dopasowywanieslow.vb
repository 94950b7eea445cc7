''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dopasowywanieslow
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Dopasowywanie słów",
                   "Dopasuj do siebie słowa, które do siebie pasują.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PzT_cwiczenie2", 1)
        DodajDoLosowego(losowe_treningi.PracaZTekstem_dopasowywanieslow)
        losowe_treningi.PracaZTekstem_dopasowywanieslow.Start(poziom)
    End Sub
End Class
