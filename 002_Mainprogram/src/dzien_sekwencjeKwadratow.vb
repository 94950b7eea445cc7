''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_sekwencjeKwadratow
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Sekwencje kwadratów",
                   "Zapamiętaj, które kwadraty zostały zaznaczone, a po ich zakryciu wskaż je ponownie.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("Techniki_pamieciowe_KwadratyPamieciowe", 1)
        DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe)
        losowe_treningi.TechnikiPamieciowe_kwadratyPamieciowe.start(poziom, rand.Next(2) = 0)
    End Sub
End Class
