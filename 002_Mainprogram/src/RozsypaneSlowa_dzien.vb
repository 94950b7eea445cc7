''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class RozsypaneSlowa_dzien
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Rozsypane słowa",
                   "Litery słowa zostały rozsypane. Ułóż z nich słowo i wpisz je.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PzT_cwiczenie8", 1)
        DodajDoLosowego(losowe_treningi.PracaZTekstem_RozsypaneSlowa)
        losowe_treningi.PracaZTekstem_RozsypaneSlowa.Start(poziom)
    End Sub
End Class
