''' <summary>
''' Exercise 1 of PracaZTekstem: find the shown word in a passage of SzTe.txt
''' (Odnajdowanie_slowa_Class). A hit restarts the page, a miss moves the time bar (Panel5) back.
''' </summary>
Public Class Odnajdowanie_slowa_cwiczenie1
    Dim Odnajdowanie_slowa_Class As New Odnajdowanie_slowa_Class

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie1"
        Label11.Text = "Odnajdowanie słów w tekście"
    End Sub

    Protected Overrides Function OknoPoziomu() As Form
        Return odnajdowanie_slow_wprowadzpoziom
    End Function

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        Odnajdowanie_slowa_Class.punkty = 0
        Odnajdowanie_slowa_Class.generujTekst()
        restart()
    End Sub

    ''' <summary>
    ''' Lays out a new passage with a new word to find; called by the class after each hit.
    ''' </summary>
    Public Sub restart()
        Label8.Text = Math.Floor(Odnajdowanie_slowa_Class.punkty).ToString
        Odnajdowanie_slowa_Class.WybierzIpodzielTekst(lewel)
        Odnajdowanie_slowa_Class.kreatorStrony(Panel6, Label4)
    End Sub

    Protected Overrides Function Punkty() As Integer
        Return CInt(Math.Floor(Odnajdowanie_slowa_Class.punkty))
    End Function

    Protected Overrides Sub Zatrzymaj()
        Panel6.Controls.Clear()
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        Odnajdowanie_slow_punkty.dobrze = pkt > 0
        Odnajdowanie_slow_punkty.pkt = pkt
        Odnajdowanie_slow_punkty.ShowDialog()
    End Sub
End Class
