''' <summary>
''' Row 9 of Trening_mentalny_2: spot the object that is new in the collection. The board is the
''' Cwiczenie_nowyWkolekcji control; Zapamietywanie_Obiektow_Class reports to this form, which
''' hands each report on to it. Results go to TM_cwiczenie9.
''' </summary>
Public Class Zapamietywanie_Obiektow
    Private cwiczenie As Cwiczenie_nowyWkolekcji

    Public Sub New()
        InitializeComponent()
        tabela = "TM_cwiczenie9"
    End Sub

    Public Sub prawda()
        If cwiczenie IsNot Nothing Then cwiczenie.prawda()
    End Sub

    Public Sub falsz()
        If cwiczenie IsNot Nothing Then cwiczenie.falsz()
    End Sub

    ''' <summary>
    ''' Called when the last level is reached: the round ends with its end panel.
    ''' </summary>
    Public Sub PrzydzielPunkty()
        If cwiczenie IsNot Nothing Then cwiczenie.createEndPanel()
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        Panel_plansza.Controls.Clear()
        If cwiczenie IsNot Nothing Then cwiczenie.Dispose()
        cwiczenie = New Cwiczenie_nowyWkolekcji
        Panel_plansza.Controls.Add(cwiczenie)
        cwiczenie.start(poziom)
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If cwiczenie Is Nothing Then Return 0
        Return CInt(Val(cwiczenie.Label4.Text))
    End Function
End Class
