''' <summary>
''' Row 6 of Trening_mentalny_2: sum the dice in memory. Kosci_sumowaniewpamieci_class throws 2 +
''' level dice, they vanish after a moment and the sum is typed in. The rules are the course's
''' (dzien1_zadanie6): a right sum scores a quarter of the level and every fourth right sum raises
''' the level; a wrong sum shows the right one and lowers the level, never below the chosen one.
''' A round lasts two minutes. Results go to dzialania_matematyczne_SumowanieKostek.
''' </summary>
Public Class Kosci_sumowaniewpamieci
    Private Kosci_sumowaniewpamieci_class As New Kosci_sumowaniewpamieci_class
    Private poziom As Integer
    Private wybranyPoziom As Integer
    Private doczterech As Integer = 0
    Private punkty As Double = 0
    Private sekundy As Integer = 0
    Private Const czasRundy As Integer = 120
    Private kostkiWczytane As Boolean = False

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne_SumowanieKostek"
    End Sub

    Protected Overrides Sub Rozpocznij(poziomStartowy As Integer)
        ' GenerujKostki appends to its lists, so the dice pictures are read once.
        If Not kostkiWczytane Then
            Kosci_sumowaniewpamieci_class.generujKostki()
            kostkiWczytane = True
        End If
        poziom = poziomStartowy
        wybranyPoziom = poziomStartowy
        doczterech = 0
        punkty = 0
        sekundy = czasRundy
        Label_punkty.Text = "0"
        Label_czas.Text = "02:00"
        Label_koniec.Visible = False
        Panel_kostki.Enabled = True
        Timer_czas.Start()
        rzut()
    End Sub

    Private Sub rzut()
        TextBox_odp.Text = ""
        TextBox_odp.BackColor = Color.White
        TextBox_odp.Enabled = False
        Button_sprawdz.Enabled = False
        Kosci_sumowaniewpamieci_class.rzucKoscmi(Panel_kostki, 2 + poziom)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The dice stay visible for Timer1's interval, then their pictures are cleared.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        For i = 0 To Kosci_sumowaniewpamieci_class.listaPC.Count - 1
            Kosci_sumowaniewpamieci_class.listaPC(i).Image = Nothing
        Next
        TextBox_odp.Enabled = True
        Button_sprawdz.Enabled = True
        TextBox_odp.Focus()
    End Sub

    Private Sub Button_sprawdz_Click(sender As Object, e As EventArgs) Handles Button_sprawdz.Click
        If Not IsNumeric(TextBox_odp.Text) Then
            TextBox_odp.BackColor = Color.Tomato
            Exit Sub
        End If
        If CDbl(TextBox_odp.Text) = Kosci_sumowaniewpamieci_class.suma Then
            punkty += poziom / 4
            doczterech += 1
            If doczterech = 4 Then
                doczterech = 0
                poziom += 1
            End If
            Label_odp.Text = ""
        Else
            If poziom - 1 < wybranyPoziom Then
                poziom = wybranyPoziom
            Else
                poziom -= 1
            End If
            Label_odp.Text = Kosci_sumowaniewpamieci_class.suma.ToString
        End If
        Label_punkty.Text = Math.Round(punkty).ToString
        rzut()
    End Sub

    Private Sub TextBox_odp_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox_odp.KeyDown
        If e.KeyCode = Keys.Enter Then Button_sprawdz.PerformClick()
    End Sub

    Private Sub Timer_czas_Tick(sender As Object, e As EventArgs) Handles Timer_czas.Tick
        sekundy -= 1
        Label_czas.Text = (sekundy \ 60).ToString("00") & ":" & (sekundy Mod 60).ToString("00")
        If sekundy <= 0 Then
            Zakoncz()
            Panel_kostki.Enabled = False
            TextBox_odp.Enabled = False
            Button_sprawdz.Enabled = False
            Wynik(AktualnePunkty(), wybranyPoziom)
            Label_koniec.Text = "Koniec czasu: " & AktualnePunkty().ToString & " pkt"
            Label_koniec.Visible = True
        End If
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        Return CInt(Math.Round(punkty))
    End Function

    Protected Overrides Sub Zakoncz()
        Timer1.Stop()
        Timer_czas.Stop()
    End Sub
End Class
