''' <summary>
''' Description of row 10 of Trening_mentalny_2 (Rodzaj działania matematycznego), with the chart of TM_cwiczenie11.
''' </summary>
Public Class cwiczenie11_TM_menu_info
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "TM_cwiczenie11"
        Label1.Text = "Rodzaj działania matematycznego"
        Label2.Text = "Wybierz znak działania, który czyni równanie prawdziwym: strzałka w górę to +, w dół -, w lewo x, w prawo ÷."
    End Sub
End Class
