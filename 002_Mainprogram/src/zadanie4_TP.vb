''' <summary>
''' Description panel of the "Układanie kwadratów" row of Techniki_pamieciowe2 (see zadanie1_TP).
''' </summary>
Public Class zadanie4_TP
    Inherits zadanie1_TP

    Public Sub New()
        MyBase.New("Techniki_pamieciowe_UkladanieObrazkow", "Układanie kwadratów",
                   "Zapamiętaj ułożenie kolorowych kwadratów, a potem ułóż je z pamięci w tych samych miejscach.")
    End Sub
End Class
