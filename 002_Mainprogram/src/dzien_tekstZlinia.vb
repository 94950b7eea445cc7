''' <summary>
''' Dialog of random training that explains the exercise and starts it (see losowe_dialog_baza).
''' </summary>
Public Class dzien_tekstZlinia
    Inherits losowe_dialog_baza

    Public Sub New()
        MyBase.New("Tekst z linią",
                   "Czytaj tekst, prowadząc wzrok wzdłuż pionowej linii na środku kolumny.")
    End Sub

    Protected Overrides Sub Uruchom()
        DodajDoLosowego(losowe_treningi.PoszerzaniePolaWidzenia_tekstZlinia_stare)
        losowe_treningi.PoszerzaniePolaWidzenia_tekstZlinia_stare.start(1)
        ' Tekst_z_linia_stary gives its points to its own window only, so the next exercise can be
        ' chosen at once.
        OdblokujNastepne()
    End Sub
End Class
