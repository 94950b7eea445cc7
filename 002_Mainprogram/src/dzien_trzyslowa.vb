''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_trzyslowa
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Trzy słowa",
                   "Patrz na środek. Na chwilę pojawią się trzy słowa; oceniaj, czy odczytałeś wszystkie.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PPW_ZdaniaRoz", 1)
        DodajDoLosowego(losowe_treningi.PoszerzaniePolaWidzenia_3SlowaRozszerz_stara)
        losowe_treningi.PoszerzaniePolaWidzenia_3SlowaRozszerz_stara.start(poziom)
    End Sub
End Class
