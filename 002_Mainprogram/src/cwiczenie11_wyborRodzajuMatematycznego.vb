''' <summary>
''' Row 10 of Trening_mentalny_2: pick the operator that makes the equation true. The exercise
''' itself is the Forma_dzialania_matematyczne_rodzajDzialania control, which random training and
''' the course days use too; this form gives it the chosen level and saves to TM_cwiczenie11.
''' </summary>
Public Class cwiczenie11_wyborRodzajuMatematycznego
    Private cwiczenie As Forma_dzialania_matematyczne_rodzajDzialania

    Public Sub New()
        InitializeComponent()
        tabela = "TM_cwiczenie11"
    End Sub

    ''' <summary>
    ''' Each start gets a fresh control, so the end panel of the previous round goes with the old
    ''' one.
    ''' </summary>
    Protected Overrides Sub Rozpocznij(poziom As Integer)
        Panel_plansza.Controls.Clear()
        If cwiczenie IsNot Nothing Then cwiczenie.Dispose()
        cwiczenie = New Forma_dzialania_matematyczne_rodzajDzialania
        Panel_plansza.Controls.Add(cwiczenie)
        cwiczenie.start(poziom)
        cwiczenie.Button1.PerformClick()
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If cwiczenie Is Nothing Then Return 0
        Return CInt(Val(cwiczenie.Label3.Text))
    End Function
End Class
