''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_segregacja
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Segregacja",
                   "Klikaj liczby na planszy po kolei, od 0, jak najszybciej.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_cwiczenie7", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_Segregacja)
        losowe_treningi.TreningMentalny_Segregacja.Start(poziom)
    End Sub
End Class
