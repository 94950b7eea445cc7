''' <summary>
''' Description panel of cwiczenie9_pracaztekstem in PracaZTekstem.
''' </summary>
Public Class zadanie9_PZT_menu
    Inherits zadanie_PZT_menu

    Sub New()
        tabela = "PzT_cwiczenie2"
        Label1.Text = "ZADANIE 7 - Przeszukiwanie słów"
        Label2.Text = "Każdy kafelek ma słowo u góry i słowo pisane od tyłu u dołu. Klikaj kafelki, w których dolne słowo jest górnym napisanym od końca."
    End Sub

    ''' <summary>
    ''' The base Button1_Click hosts the returned form inside Forma_podstawowa, so this override
    ''' must return a form; the base's Nothing would fail at TopLevel.
    ''' </summary>
    Protected Overrides Function Cwiczenie() As Form
        Return cwiczenie9_pracaztekstem
    End Function
End Class
