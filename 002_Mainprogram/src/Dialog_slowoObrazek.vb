''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_slowoObrazek
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Słowo i obrazek",
                   "Dopasuj słowo do obrazka, który przedstawia, zanim skończy się czas.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PzT_cwiczenie5", 1)
        DodajDoLosowego(losowe_treningi.PracaZTekstem_SlowoObrazek)
        losowe_treningi.PracaZTekstem_SlowoObrazek.start(poziom)
    End Sub
End Class
