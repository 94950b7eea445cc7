''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class listaslow_info_przed_cwiczeniem
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Lista słów do zapamiętania",
                   "Zapamiętaj listę słów. Gdy zniknie, wskaż słowa, które się na niej znalazły.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PzT_cwiczenie9", 1)
        DodajDoLosowego(losowe_treningi.PracaZTekstem_listySlow)
        losowe_treningi.PracaZTekstem_listySlow.start(poziom)
    End Sub
End Class
