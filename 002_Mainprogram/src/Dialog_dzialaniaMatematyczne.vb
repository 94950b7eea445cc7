''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class Dialog_dzialaniaMatematyczne
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Zapamiętywanie liczb",
                   "Zapamiętaj pokazane liczby, korzystając ze słów przypisanych cyfrom, a potem odtwórz je w tej samej kolejności.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("dzialania_matematyczne_cwiczenie8", 1)
        DodajDoLosowego(losowe_treningi.TechnikiPamieciowe_zapamietywanieLiczb)
        losowe_treningi.TechnikiPamieciowe_zapamietywanieLiczb.start(poziom)
    End Sub
End Class
