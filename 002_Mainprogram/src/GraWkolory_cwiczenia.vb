''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class GraWkolory_cwiczenia
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Gra w kolory",
                   "Zapamiętuj sekwencję kolorów i odtwarzaj ją. Z każdym poziomem sekwencja jest dłuższa i szybsza.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_sekwencje", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_GraWkolory)
        losowe_treningi.TreningMentalny_GraWkolory.Start(poziom)
    End Sub
End Class
