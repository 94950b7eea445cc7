''' <summary>
''' Row 5 of Trening_mentalny_2: find the given letters on the board. OdnajdowanieLiter_Class
''' builds the board, scores each hit and miss into Label2 and asks tworzNowezadanie for a new
''' board when the last letter is found. A round lasts two minutes. Results go to
''' dzialania_matematyczne_poszukiwanieliter.
''' </summary>
Public Class OdnajdowanieLiter
    Private OdnajdowanieLiter_Class As New OdnajdowanieLiter_Class
    Private poziom As Integer
    Private sekundy As Integer = 0
    Private Const czasRundy As Integer = 120

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne_poszukiwanieliter"
        OdnajdowanieLiter_Class.generujListekolorow()
    End Sub

    Protected Overrides Sub Rozpocznij(poziomStartowy As Integer)
        poziom = poziomStartowy
        OdnajdowanieLiter_Class.punkty = 0
        Label2.Text = "0"
        sekundy = czasRundy
        Label_czas.Text = "02:00"
        Label_koniec.Visible = False
        Panel1.Enabled = True
        tworzNowezadanie()
        Timer_czas.Start()
    End Sub

    ''' <summary>
    ''' The board grows with the level, and every fourth level adds one more letter to look for.
    ''' </summary>
    Public Sub tworzNowezadanie()
        OdnajdowanieLiter_Class.GenerujPlansze(Panel1, Label1, poziom \ 4, Label_pozostalo, poziom, False)
    End Sub

    Private Sub Timer_czas_Tick(sender As Object, e As EventArgs) Handles Timer_czas.Tick
        sekundy -= 1
        Label_czas.Text = (sekundy \ 60).ToString("00") & ":" & (sekundy Mod 60).ToString("00")
        If sekundy <= 0 Then
            Timer_czas.Stop()
            Panel1.Enabled = False
            Wynik(AktualnePunkty(), poziom)
            losowe_dialog_baza.ZglosWynik(Me, AktualnePunkty(), tabela, poziom)
            Label_koniec.Text = "Koniec czasu: " & AktualnePunkty().ToString & " pkt"
            Label_koniec.Visible = True
            Label_koniec.BringToFront()
        End If
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        Return OdnajdowanieLiter_Class.punkty
    End Function

    Protected Overrides Sub Zakoncz()
        Timer_czas.Stop()
    End Sub
End Class
