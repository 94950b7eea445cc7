''' <summary>
''' Exercise 6 of PracaZTekstem: click every word of a passage of SzTe.txt that contains the shown
''' pair of letters (PzT_wyszukiwanieprzedrostkow_Class, which restarts the page when all are found).
''' </summary>
Public Class PzT_wyszukiwanieprzedrostkow
    Private PzT_wyszukiwanieprzedrostkow_Class As New PzT_wyszukiwanieprzedrostkow_Class

    Sub New()
        InitializeComponent()
        tabela = "PzT_cwiczenie7"
        Label11.Text = "Odnajdowanie przedrostków"
    End Sub

    Protected Overrides Function OknoPoziomu() As Form
        Return wyszukiwanieprzedrostkow_poziom
    End Function

    Protected Overrides Sub Rozpocznij(ByVal poziom As Integer)
        PzT_wyszukiwanieprzedrostkow_Class.punkty = 0
        PzT_wyszukiwanieprzedrostkow_Class.generujTekst()
        restart()
    End Sub

    ''' <summary>
    ''' A new page with a new pair of letters; called by the class when all matches are found.
    ''' </summary>
    Public Sub restart()
        Label8.Text = Math.Floor(PzT_wyszukiwanieprzedrostkow_Class.punkty).ToString
        PzT_wyszukiwanieprzedrostkow_Class.WybierzIpodzielTekst(lewel)
        PzT_wyszukiwanieprzedrostkow_Class.kreatorStrony(Panel6, Label4, Label1)
    End Sub

    Protected Overrides Function Punkty() As Integer
        Return CInt(Math.Floor(PzT_wyszukiwanieprzedrostkow_Class.punkty))
    End Function

    Protected Overrides Sub Zatrzymaj()
        Panel6.Controls.Clear()
    End Sub

    Protected Overrides Sub PokazPunkty(ByVal pkt As Integer)
        MsgBox("Zdobyto punktów: " & pkt.ToString)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Enabled = False
        info_PzT_wyszukiwanieprzedrostkow.ShowDialog()
        Me.Enabled = True
    End Sub
End Class
