''' <summary>
''' Description of row 7 of Trening_mentalny_2 (Odnajdowanie cyfr), with the chart of dzialania_matematyczne_cwiczenie7.
''' </summary>
Public Class zadanie7_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_cwiczenie7"
        Label1.Text = "Odnajdowanie cyfr"
        Label2.Text = "Klikaj liczby na planszy po kolei, od zera do ostatniej. Im szybciej, tym więcej punktów."
    End Sub
End Class
