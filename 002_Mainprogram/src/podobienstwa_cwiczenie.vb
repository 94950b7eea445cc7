''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class podobienstwa_cwiczenie
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Podobieństwa",
                   "Wybieraj takie same kwadraty tak szybko, jak potrafisz.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_podobienstwa", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_podobienstwa)
        losowe_treningi.TreningMentalny_podobienstwa.Start(poziom)
    End Sub
End Class
