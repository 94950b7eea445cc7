''' <summary>
''' Description of row 9 of Trening_mentalny_2 (Nowy w kolekcji), with the chart of TM_cwiczenie9.
''' </summary>
Public Class zadanie9_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "TM_cwiczenie9"
        Label1.Text = "Nowy w kolekcji"
        Label2.Text = "Wskaż obiekt, który pojawił się w kolekcji jako nowy."
    End Sub
End Class
