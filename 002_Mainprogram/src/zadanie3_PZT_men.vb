''' <summary>
''' Description panel of roszerzone_slowa in PracaZTekstem.
''' </summary>
Public Class zadanie3_PZT_men
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' PzT_cwiczenie3 is the same table that roszerzone_slowa sets in its own constructor, so the
    ''' panel and the exercise use one table.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie3"
        Label1.Text = "ZADANIE 2 - Rozszerzone słowa"
        Label2.Text = "Patrz na czerwone kropki pośrodku. Wiersze ze słowami odsłaniają się na chwilę jeden po drugim: wpisz oba słowa z odsłoniętego wiersza. Z każdym poziomem słowa są dłuższe i dalej od środka."
    End Sub

    ''' <summary>
    ''' Returns the default instance of roszerzone_slowa, not a newly created form.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return roszerzone_slowa
    End Function
End Class
