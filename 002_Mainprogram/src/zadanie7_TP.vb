''' <summary>
''' Description panel of the "Zapamiętywanie przedmiotów" row of Techniki_pamieciowe2 (see zadanie1_TP).
''' </summary>
Public Class zadanie7_TP
    Inherits zadanie1_TP

    Public Sub New()
        MyBase.New("Techniki_pamieciowe_cwiczenie7", "Zapamiętywanie przedmiotów",
                   "Zapamiętaj przedmioty pokazane na planszy, a potem wskaż, które z nich były.")
    End Sub
End Class
