''' <summary>
''' Description of row 13 of Trening_mentalny_2 (Strzałki), with the chart of TM_cwiczenie14.
''' </summary>
Public Class strzalki_ucf
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "TM_cwiczenie14"
        Label1.Text = "Strzałki"
        Label2.Text = "Znajdź strzałkę wskazującą kierunek, którego nie wskazuje żadna inna, i wybierz ten kierunek klawiszem strzałki. Gra trwa dwie minuty."
    End Sub
End Class
