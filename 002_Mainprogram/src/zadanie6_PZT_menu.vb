''' <summary>
''' Description panel of PzT_czytanieOdTylu in PracaZTekstem.
''' </summary>
Public Class zadanie6_PZT_menu
    Inherits zadanie_PZT_menu

    ''' <summary>
    ''' Runs after the implicit base constructor. It sets the table, the title and the text
    ''' describing words shown one at a time.
    ''' </summary>
    Sub New()
        tabela = "PzT_cwiczenie6"
        Label1.Text = "ZADANIE 8 - Tachistoskop"
        Label2.Text = "Słowa tekstu pojawiają się jedno po drugim w wybranym tempie. Patrz na znacznik i czytaj kątem oka, a na końcu odpowiedz, czy zrozumiałeś tekst."
    End Sub

    ''' <summary>
    ''' Returns the PzT_czytanieOdTylu form that this panel describes.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return PzT_czytanieOdTylu
    End Function
End Class
