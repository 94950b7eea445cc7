''' <summary>
''' Description panel of PzT_wyszukiwanieprzedrostkow in PracaZTekstem.
''' </summary>
Public Class zadanie7_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It sets the table, the title and the text on hits
    ''' and mistakes.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie7"
        Label1.Text = "ZADANIE 5 - Odnajdowanie przedrostków"
        Label2.Text = "Wyszukaj w tekście wszystkie słowa zawierające podany zespół liter i kliknij je. Każde trafienie daje punkty, każda pomyłka je odbiera."
    End Sub

    ''' <summary>
    ''' Returns the prefix-search exercise form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return PzT_wyszukiwanieprzedrostkow
    End Function
End Class
