''' <summary>
''' Description panel of Cwiczenie10_listaslow in PracaZTekstem.
''' </summary>
Public Class zadanie10_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It sets the results table, the title and the task
    ''' text this panel shows.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie9"
        Label1.Text = "ZADANIE 9 - Lista słów"
        Label2.Text = "Zapamiętaj listę słów. Potem słowa pojawiają się po jednym: odpowiedz, czy dane słowo było na liście."
    End Sub

    ''' <summary>
    ''' Returns the list-of-words exercise form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return Cwiczenie10_listaslow
    End Function
End Class
