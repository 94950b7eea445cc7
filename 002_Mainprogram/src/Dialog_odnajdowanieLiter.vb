''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_odnajdowanieLiter
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Odnajdowanie liter",
                   "Odnajduj na planszy wskazane litery.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_poszukiwanieliter", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_OdnajdowanieLiter)
        losowe_treningi.TreningMentalny_OdnajdowanieLiter.Start(poziom)
    End Sub
End Class
