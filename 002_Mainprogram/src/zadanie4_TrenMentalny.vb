''' <summary>
''' Description of row 4 of Trening_mentalny_2 (Podobieństwa), with the chart of dzialania_matematyczne_podobienstwa.
''' </summary>
Public Class zadanie4_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_podobienstwa"
        Label1.Text = "Podobieństwa"
        Label2.Text = "Znajdź na planszy dwa identyczne kwadraty. Z każdą znalezioną parą plansza rośnie."
    End Sub
End Class
