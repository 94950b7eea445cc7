''' <summary>
''' Description panel of the "Zapamiętywanie kart" row of Techniki_pamieciowe2 (see zadanie1_TP).
''' </summary>
Public Class zadanie8_TP
    Inherits zadanie1_TP

    Public Sub New()
        MyBase.New("Techniki_pamieciowe_cwiczenie8", "Zapamiętywanie kart",
                   "Zapamiętaj kolejność kart z przetasowanej talii, a potem odtwórz ją, wybierając karty po kolei.")
    End Sub
End Class
