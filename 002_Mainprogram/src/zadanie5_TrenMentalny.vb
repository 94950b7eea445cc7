''' <summary>
''' Description of row 5 of Trening_mentalny_2 (Odnajdowanie liter), with the chart of dzialania_matematyczne_poszukiwanieliter.
''' </summary>
Public Class zadanie5_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_poszukiwanieliter"
        Label1.Text = "Odnajdowanie liter"
        Label2.Text = "Odnajdź na planszy wszystkie podane litery. Trafienie dodaje punkty, pomyłka je odejmuje."
    End Sub
End Class
