''' <summary>
''' Row 7 of Trening_mentalny_2: click the numbers in order from 0. segregacja_Class builds the
''' board, keeps the number to find in Label1 and calls koniecGry after the last one. The faster
''' the board is cleared the more it scores: the count of numbers times 60 divided by the seconds
''' taken. Results go to dzialania_matematyczne_cwiczenie7.
''' </summary>
Public Class segregacja
    Private segregacja_Class As New segregacja_Class
    Private sekundy As Integer = 0
    Private punkty As Integer = 0

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne_cwiczenie7"
        segregacja_Class.generujListekolorow()
    End Sub

    Protected Overrides Sub Rozpocznij(poziom As Integer)
        punkty = 0
        sekundy = 0
        Label_czas.Text = "00:00"
        Label_koniec.Visible = False
        Panel1.Enabled = True
        segregacja_Class.GenerujPlansze(Panel1, Label1, poziom, False)
        Timer_czas.Start()
    End Sub

    Public Sub koniecGry()
        Timer_czas.Stop()
        Panel1.Enabled = False
        punkty = CInt(Math.Floor((segregacja_Class._wielkoscplanszy + 1) * 60 / Math.Max(1, sekundy)))
        Wynik(punkty, segregacja_Class._lewel)
        losowe_dialog_baza.ZglosWynik(Me, punkty, tabela, segregacja_Class._lewel)
        Label_koniec.Text = "Koniec gry: " & punkty.ToString & " pkt"
        Label_koniec.Visible = True
        Label_koniec.BringToFront()
    End Sub

    Private Sub Timer_czas_Tick(sender As Object, e As EventArgs) Handles Timer_czas.Tick
        sekundy += 1
        Label_czas.Text = (sekundy \ 60).ToString("00") & ":" & (sekundy Mod 60).ToString("00")
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        Return punkty
    End Function

    Protected Overrides Sub Zakoncz()
        Timer_czas.Stop()
    End Sub
End Class
