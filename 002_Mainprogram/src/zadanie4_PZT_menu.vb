''' <summary>
''' Description panel of Czytanie_slow_cwiczenie4 in PracaZTekstem.
''' </summary>
Public Class zadanie4_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It sets the table, the title and a text describing
    ''' the highlighted reading at a chosen pace.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie4"
        Label1.Text = "ZADANIE 3 - Czytanie słów"
        Label2.Text = "Słowa tekstu podświetlają się jedno po drugim w wybranym tempie (słów na minutę). Prowadź wzrok za podświetleniem i czytaj cały tekst bez cofania się."
    End Sub

    ''' <summary>
    ''' Returns the word-reading exercise form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return Czytanie_slow_cwiczenie4
    End Function
End Class
