''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_nowyWKolekcji
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Nowy w kolekcji",
                   "Obiekty pojawiają się kolejno. Za każdym razem wskaż, czy obiekt jest nowy w kolekcji, czy już go widziałeś.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("TM_cwiczenie9", 1)
        DodajDoLosowego(losowe_treningi.TreningMentalny_NowyWkolekcji)
        losowe_treningi.TreningMentalny_NowyWkolekcji.start(poziom)
    End Sub
End Class
