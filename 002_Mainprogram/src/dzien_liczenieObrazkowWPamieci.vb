''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_liczenieObrazkowWPamieci
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Liczenie obrazków w pamięci",
                   "Obrazki będą pojawiać się jeden po drugim. Licz w pamięci, ile razy pokazał się każdy z nich, i podaj wynik.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("Techniki_pamieciowe_LiczenieWPamieci", 1)
        DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_liczenieWPamieci)
        losowe_treningi.TechnikiPamieciowe_liczenieWPamieci.start(poziom)
    End Sub
End Class
