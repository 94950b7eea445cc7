''' <summary>
''' Description panel of DopasowanieSlowZdan in PracaZTekstem.
''' </summary>
Public Class zadanie8_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' refreshMe reads this table's dates and scores for the chart and the labels, and Button1
    ''' opens the form that Cwiczenie returns.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie8"
        Label1.Text = "ZADANIE 6 - Rozsypane słowa"
        Label2.Text = "Litery słowa zostały pomieszane. Ułóż z nich słowo i wpisz je. Trzy pomyłki przy jednym słowie odkrywają je i dają następne słowo. Ćwiczenie kończy się, gdy upłynie czas."
    End Sub

    Protected Overrides Function Cwiczenie() As Form
        Return DopasowanieSlowZdan
    End Function
End Class
