''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class poszerzoneslowa_dzien5
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Rozszerzone słowa w tekście",
                   "Odczytuj słowa, które rozszerzają się od środka, i wskazuj, czy je rozpoznałeś.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PzT_cwiczenie3", 1)
        DodajDoLosowego(losowe_treningi.PracaZtekstem_rozszerzoneSlowa)
        losowe_treningi.PracaZtekstem_rozszerzoneSlowa.Start(poziom)
    End Sub
End Class
