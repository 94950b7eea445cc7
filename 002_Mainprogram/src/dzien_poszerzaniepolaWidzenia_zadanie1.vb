''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_poszerzaniepolaWidzenia_zadanie1
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Poszerzanie pola widzenia",
                   "Patrz na środek planszy. Litery lub cyfry pojawią się coraz dalej od środka; oceniaj, czy udało ci się je odczytać.")
    End Sub

    Protected Overrides Sub Uruchom()
        Dim poziom As Integer = PoziomStartowy("PPW_Linie", 1)
        DodajDoLosowego(losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare)
        losowe_treningi.PoszerzaniePolaWidzenia_literyPoszerzone_stare.start(poziom, rand.Next(2) = 0)
    End Sub
End Class
