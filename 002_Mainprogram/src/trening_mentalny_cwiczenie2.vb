''' <summary>
''' Row 2 of Trening_mentalny_2: greater, equal or less. trening_mentalny_cwiczenie2_class shows
''' two expressions and the three signs, and reports the pick to Prawda or falsz. A right pick
''' scores the current level and raises it by one; a wrong one costs one of the three chances
''' (szanse). Results go to dzialania_matematyczne_WiekszeMniejszeRowne.
''' </summary>
Public Class trening_mentalny_cwiczenie2
    Private trening_mentalny_cwiczenie2_class As New trening_mentalny_cwiczenie2_class
    Private poziom As Integer
    Private punkty As Integer = 0
    Private gra As Boolean = False

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne_WiekszeMniejszeRowne"
        trening_mentalny_cwiczenie2_class.generator_fontow()
    End Sub

    Protected Overrides Sub Rozpocznij(poziomStartowy As Integer)
        Timer1.Stop()
        poziom = poziomStartowy
        punkty = 0
        trening_mentalny_cwiczenie2_class.szanse = 3
        Label_punkty.Text = "0"
        Label_szanse.Text = "Szanse: 3"
        Label_koniec.Visible = False
        gra = True
        nowaRunda()
    End Sub

    ''' <summary>
    ''' One level of this form is ten steps of the class's difficulty: up to level 10 only + and -,
    ''' above it all four operations.
    ''' </summary>
    Private Sub nowaRunda()
        trening_mentalny_cwiczenie2_class.generujIloscWierszy(Panel_dzialanie1, Panel_dzialanie2, Panel_A, Panel_B, Panel_C, poziom * 10)
    End Sub

    Public Sub Prawda()
        If Not gra Or Timer1.Enabled Then Exit Sub
        punkty += poziom
        poziom += 1
        Label_punkty.Text = punkty.ToString
        Timer1.Start()
    End Sub

    Public Sub falsz()
        If Not gra Or Timer1.Enabled Then Exit Sub
        trening_mentalny_cwiczenie2_class.szanse -= 1
        Label_szanse.Text = "Szanse: " & trening_mentalny_cwiczenie2_class.szanse.ToString
        If trening_mentalny_cwiczenie2_class.szanse <= 0 Then
            gra = False
            Wynik(punkty, CInt(NumericUpDown_poziom.Value))
            losowe_dialog_baza.ZglosWynik(Me, punkty, tabela, CInt(NumericUpDown_poziom.Value))
            Label_koniec.Text = "Koniec gry: " & punkty.ToString & " pkt"
            Label_koniec.Visible = True
        Else
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        nowaRunda()
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        Return punkty
    End Function

    Protected Overrides Sub Zakoncz()
        Timer1.Stop()
    End Sub
End Class
