''' <summary>
''' Row 4 of Trening_mentalny_2: find the two identical squares. The board is the
''' dzien5_podobienstwa control that the course days use; Wybieranie_takich_samych_kwadratow_Class
''' reports a found pair to this form's Reaktywacja, which hands it on. Results go to
''' dzialania_matematyczne_podobienstwa.
''' </summary>
Public Class Wybieranie_takich_samych_kwadratow
    Private cwiczenie As dzien5_podobienstwa

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne_podobienstwa"
    End Sub

    Sub Reaktywacja()
        If cwiczenie IsNot Nothing Then cwiczenie.Reaktywacja()
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        Panel_plansza.Controls.Clear()
        If cwiczenie IsNot Nothing Then cwiczenie.Dispose()
        cwiczenie = New dzien5_podobienstwa
        Panel_plansza.Controls.Add(cwiczenie)
        cwiczenie.Start(poziom)
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If cwiczenie Is Nothing Then Return 0
        Return CInt(Val(cwiczenie.Label11.Text))
    End Function
End Class
