''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_MniejszyWiekszy
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Większe, mniejsze, równe",
                   "Porównuj wartości i wskazuj, która jest większa, mniejsza lub czy są równe.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_WiekszeMniejszeRowne", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_wiekszeMniejsze)
        losowe_treningi.TreningMentalny_wiekszeMniejsze.Start(poziom)
    End Sub
End Class
