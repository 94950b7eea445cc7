''' <summary>
''' Description of row 11 of Trening_mentalny_2 (Układanka), with the chart of TM_cwiczenie12.
''' </summary>
Public Class Ukladanka_cwiczneie12_info
    Inherits zadanie1_TrenMentalny_menu

    Public Sub New()
        tabela = "TM_cwiczenie12"
        Label1.Text = "Układanka"
        Label2.Text = "Układaj klocki na planszy. Gra trwa, dopóki kolejny klocek gdzieś się mieści."
    End Sub
End Class
