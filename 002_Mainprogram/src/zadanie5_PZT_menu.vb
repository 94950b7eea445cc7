''' <summary>
''' Description panel of Slowo_obrazek in PracaZTekstem.
''' </summary>
Public Class zadanie5_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It sets the table, the title and the rules,
    ''' including the six-mistake end.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie5"
        Label1.Text = "ZADANIE 4 - Słowo obrazek"
        Label2.Text = "Na chwilę pojawia się słowo, potem dziewięć obrazków. Kliknij obrazki, których nazwy zobaczyłeś. Sześć pomyłek kończy ćwiczenie."
    End Sub

    ''' <summary>
    ''' Returns the word-picture exercise form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return Slowo_obrazek
    End Function
End Class
