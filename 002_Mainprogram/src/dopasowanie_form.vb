''' <summary>
''' Row 12 of Trening_mentalny_2: matching. The board is the Dopasowanie_cwiczenieLosowe control
''' that random training uses; dopasowywanie_Class reports each answer to this form's reaktywacja,
''' which hands it on to the control. Results go to TM_cwiczenie13.
''' </summary>
Public Class dopasowanie_form
    Private cwiczenie As Dopasowanie_cwiczenieLosowe

    Public Sub New()
        InitializeComponent()
        tabela = "TM_cwiczenie13"
    End Sub

    Sub reaktywacja(taknie As Boolean)
        If cwiczenie IsNot Nothing Then cwiczenie.reaktywacja(taknie)
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        Panel_plansza.Controls.Clear()
        If cwiczenie IsNot Nothing Then cwiczenie.Dispose()
        cwiczenie = New Dopasowanie_cwiczenieLosowe
        Panel_plansza.Controls.Add(cwiczenie)
        cwiczenie.start(poziom)
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If cwiczenie Is Nothing Then Return 0
        Return CInt(Val(cwiczenie.Label3.Text))
    End Function
End Class
