''' <summary>
''' Description of row 12 of Trening_mentalny_2 (Dopasowanie), with the chart of TM_cwiczenie13.
''' </summary>
Public Class dopasowanie_info_UC
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "TM_cwiczenie13"
        Label1.Text = "Dopasowanie"
        Label2.Text = "Wybierz spośród odpowiedzi tę, która pasuje do wzoru. Gra trwa dwie minuty."
    End Sub
End Class
