''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_zapamietywanieciagow
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Zapamiętywanie ciągów",
                   "Przez chwilę zobaczysz ciągi cyfr lub liter. Zapamiętaj je, a gdy znikną, wpisz je w tej samej kolejności.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("Techniki_pamieciowe_zapamietywanieCiagow", 1)
        DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_zapamietywanieCiagow)
        ' Digits or letters are drawn; the number words (superpamiec) are not used here.
        losowe_treningi.TechnikiPamieciowe_zapamietywanieCiagow.Start(poziom, rand.Next(2) = 0, False, New List(Of String))
    End Sub
End Class
