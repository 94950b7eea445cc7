''' <summary>
''' Description panel of the "Zapamiętywanie liczb" row of Techniki_pamieciowe2 (see zadanie1_TP).
''' </summary>
Public Class zadanie5_TP
    Inherits zadanie1_TP

    Public Sub New()
        MyBase.New("dzialania_matematyczne_cwiczenie8", "Zapamiętywanie liczb",
                   "Każdej liczbie od 0 do 99 przypisz słowo. Zapamiętaj kolejność wyświetlanych liczb, wspomagając się ich słowami, a potem wskaż je po kolei.")
    End Sub
End Class
