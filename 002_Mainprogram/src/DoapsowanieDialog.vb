''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class DoapsowanieDialog
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Dopasowanie",
                   "Dopasowuj do siebie pasujące elementy, zanim skończy się czas.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("TM_cwiczenie13", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_dopasowanie)
        losowe_treningi.TreningMentalny_dopasowanie.start(poziom)
    End Sub
End Class
