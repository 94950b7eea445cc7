''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dialog_rozszerzoneslowa
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Rozszerzone słowa",
                   "Patrz na środek słowa. Słowa będą coraz szersze; oceniaj, czy odczytałeś je jednym spojrzeniem.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PPW_SlowaRoz", 1)
        DodajDoLosowego(losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa)
        losowe_treningi.PoszerzaniePolaWidzenie_Rozszerzoneslowa.start(poziom)
    End Sub
End Class
