''' <summary>
''' Row 11 of Trening_mentalny_2: the puzzle. ukladanka_Class deals 2x2 blocks into Panel_k1..4 (the
''' next one into Panel_n1..4), places them on the Panel1 board, scores into Label_punkty and calls
''' PrzydzielPunkty when no block fits any more. Results go to TM_cwiczenie12.
''' </summary>
Public Class ukladanka
    Private ukladanka_Class As New ukladanka_Class
    Private punkty As Integer = 0

    Public Sub New()
        InitializeComponent()
        tabela = "TM_cwiczenie12"
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        punkty = 0
        Label_koniec.Visible = False
        Panel1.Enabled = True
        ukladanka_Class.Stworzplansze(Panel1, Panel3, Panel_k1, Panel_k2, Panel_k3, Panel_k4, Panel_n1, Panel_n2, Panel_n3, Panel_n4, poziom, Panel_d1, Panel_d2, Panel_d3, Panel_d4, 1, Label_punkty, Label_ruchy)
    End Sub

    Public Sub PrzydzielPunkty(pkt As Integer)
        punkty = pkt
        Wynik(punkty, CInt(NumericUpDown_poziom.Value))
        Label_koniec.Text = "Koniec gry: " & punkty.ToString & " pkt"
        Label_koniec.Visible = True
        Label_koniec.BringToFront()
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        If Label_koniec.Visible Then Return punkty
        Return CInt(Math.Floor(Val(Label_punkty.Text)))
    End Function
End Class
