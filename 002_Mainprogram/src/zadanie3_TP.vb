''' <summary>
''' Description panel of the "Liczenie w pamięci" row of Techniki_pamieciowe2 (see zadanie1_TP).
''' </summary>
Public Class zadanie3_TP
    Inherits zadanie1_TP

    Public Sub New()
        MyBase.New("Techniki_pamieciowe_LiczenieWPamieci", "Liczenie w pamięci",
                   "Przez chwilę widzisz kilka obrazków. Zapamiętaj, ile było każdego z nich, i przeciągnij odpowiedzi do tabeli.")
    End Sub
End Class
