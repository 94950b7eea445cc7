''' <summary>
''' Description of row 2 of Trening_mentalny_2 (Porównywanie wartości), with the chart of dzialania_matematyczne_WiekszeMniejszeRowne.
''' </summary>
Public Class zadanie2_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_WiekszeMniejszeRowne"
        Label1.Text = "Porównywanie wartości"
        Label2.Text = "Porównaj wartości dwóch działań i wybierz znak: większe, równe albo mniejsze. Dobra odpowiedź podnosi poziom, a pomyłka odbiera jedną z trzech szans."
    End Sub
End Class
