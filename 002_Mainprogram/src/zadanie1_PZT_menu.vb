''' <summary>
''' Description panel of Odnajdowanie_slowa_cwiczenie1 in PracaZTekstem.
''' </summary>
Public Class zadanie1_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It fills in the table, the title and a task text
    ''' that explains the level-based points and the time penalty.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie1"
        Label1.Text = "ZADANIE 1 - Odnajdowanie słów w tekście"
        Label2.Text = "Nad tekstem pojawia się słowo. Odnajdź je w tekście i kliknij jak najszybciej. Każde trafienie daje punkty zależne od poziomu, a każdy błąd skraca czas ćwiczenia."
    End Sub

    ''' <summary>
    ''' Returns the word-finding exercise form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return Odnajdowanie_slowa_cwiczenie1
    End Function
End Class
