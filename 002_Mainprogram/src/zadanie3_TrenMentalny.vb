''' <summary>
''' Description of row 3 of Trening_mentalny_2 (Sekwencje kolorów), with the chart of dzialania_matematyczne_sekwencje.
''' </summary>
Public Class zadanie3_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_sekwencje"
        Label1.Text = "Sekwencje kolorów"
        Label2.Text = "Zapamiętaj kolejność, w jakiej zapalają się kolorowe kwadraty, i powtórz ją. Każda poprawna sekwencja wydłuża następną."
    End Sub
End Class
