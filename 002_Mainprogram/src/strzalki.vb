''' <summary>
''' Row 13 of Trening_mentalny_2: find the arrow that points the one way no other arrow does. The
''' board is the Strzalki_gra control that random training uses; results go to TM_cwiczenie14.
''' </summary>
Public Class strzalki
    Private cwiczenie As Strzalki_gra

    Public Sub New()
        InitializeComponent()
        tabela = "TM_cwiczenie14"
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        Panel_plansza.Controls.Clear()
        If cwiczenie IsNot Nothing Then cwiczenie.Dispose()
        cwiczenie = New Strzalki_gra
        Panel_plansza.Controls.Add(cwiczenie)
        cwiczenie.start(poziom)
        ' The arrow keys reach Strzalki_gra.ProcessCmdKey only while it has the focus.
        cwiczenie.Focus()
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If cwiczenie Is Nothing Then Return 0
        Return CInt(Val(cwiczenie.Label3.Text))
    End Function
End Class
