''' <summary>
''' Exercise 2 of PracaZTekstem: word pairs moving away from the centre (Rozszerzone_slowa_class),
''' flashed row by row under the curtain of rozszerzone_slowa_zaslonka_class, which adds the points
''' to Label8 and calls refresf_pan after each round.
''' </summary>
Public Class roszerzone_slowa
    Private Rozszerzone_slowa_class As New Rozszerzone_slowa_class
    Private rozszerzone_slowa_zaslonka_class As New rozszerzone_slowa_zaslonka_class
    Private poziom As Integer
    Private literowe As Integer
    Private szerokosc As Integer

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie3"
        czasCwiczenia = 300
        Label11.Text = "Rozszerzone słowa"
    End Sub

    Protected Overrides Function OknoPoziomu() As Form
        Return rozszerzone_slowa_wprowadzPoziom
    End Function

    Protected Overrides Sub Rozpocznij(ByVal poziomStartowy As Integer)
        poziom = poziomStartowy
        rozszerzone_slowa_zaslonka_class.punkty = 0
        nowaPlansza()
    End Sub

    ''' <summary>
    ''' Ends a round: a passed round (szeroko True) raises the level by one.
    ''' </summary>
    Public Sub refresf_pan(ByVal szeroko As Boolean)
        If szeroko = True Then
            poziom += 1
            lewel = poziom
            Label10.Text = poziom.ToString
        End If
        nowaPlansza()
    End Sub

    ''' <summary>
    ''' Each block of ten levels adds a letter and the place inside the block sets the spacing,
    ''' as in the course's version: level 23 gives 5-letter words with spacing 5.
    ''' </summary>
    Private Sub nowaPlansza()
        Panel3_nieRes.Visible = False
        Panel3_nieRes.Controls.Clear()
        Panel3_nieRes.Width = Panel2.Width - 20
        literowe = Math.Floor(poziom / 10) + 1
        szerokosc = poziom - (literowe - 1) * 10
        Rozszerzone_slowa_class.generujIloscWierszy(Panel3_nieRes, 30, literowe + 2, szerokosc + 2)
        Panel3_nieRes.Location = New Point((Panel2.Width - Panel3_nieRes.Width) / 2, Panel3_nieRes.Location.Y)
        Panel3_nieRes.Visible = True
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' The table is shown for one interval before the curtain covers it.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        rozszerzone_slowa_zaslonka_class.TworzMigotka(Panel3_nieRes, 30, Rozszerzone_slowa_class.slowoL, Rozszerzone_slowa_class.slowoR, literowe + 2, Label8)
    End Sub

    Protected Overrides Sub Zatrzymaj()
        Timer2.Stop()
        Panel3_nieRes.Controls.Clear()
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        rozszerzone_slowa_punkty.dobrze = pkt > 0
        rozszerzone_slowa_punkty.pkt = pkt
        rozszerzone_slowa_punkty.ShowDialog()
    End Sub
End Class
