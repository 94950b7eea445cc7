''' <summary>
''' Description of row 6 of Trening_mentalny_2 (Sumowanie kości), with the chart of dzialania_matematyczne_SumowanieKostek.
''' </summary>
Public Class zadanie6_TrenMentalny
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "dzialania_matematyczne_SumowanieKostek"
        Label1.Text = "Sumowanie kości"
        Label2.Text = "Zapamiętaj rzucone kości i podaj sumę ich oczek, gdy znikną."
    End Sub
End Class
