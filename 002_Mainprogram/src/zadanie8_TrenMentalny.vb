''' <summary>
''' Description of row 8 of Trening_mentalny_2 (Sekwencje kwadratów), with the chart of Techniki_pamieciowe_UkladyKwadratow.
''' </summary>
Public Class zadanie8_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "Techniki_pamieciowe_UkladyKwadratow"
        Label1.Text = "Sekwencje kwadratów"
        Label2.Text = "Zapamiętaj położenie zapalonych kwadratów i wskaż je, gdy zgasną."
    End Sub
End Class
