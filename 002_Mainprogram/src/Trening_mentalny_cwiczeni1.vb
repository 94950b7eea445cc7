''' <summary>
''' Row 1 of Trening_mentalny_2: arithmetic. Trening_mentalny_cwiczeni1_class shows a problem and
''' three answer tiles, the right one named "prawda". A right answer scores the current level and
''' raises it by one; a wrong answer costs one of the three chances (szanse) and scores nothing.
''' The round ends when the chances run out. Results go to dzialania_matematyczne.
''' </summary>
Public Class Trening_mentalny_cwiczeni1
    Private Trening_mentalny_cwiczeni1_class As New Trening_mentalny_cwiczeni1_class
    Private poziom As Integer
    Private punkty As Integer = 0
    Private gra As Boolean = False

    Public Sub New()
        InitializeComponent()
        tabela = "dzialania_matematyczne"
        Trening_mentalny_cwiczeni1_class.generator_fontow()
    End Sub

    Protected Overrides Sub Rozpocznij(poziomStartowy As Integer)
        Timer1.Stop()
        poziom = poziomStartowy
        punkty = 0
        Trening_mentalny_cwiczeni1_class.szanse = 3
        Label_punkty.Text = "0"
        Label_szanse.Text = "Szanse: 3"
        Label_koniec.Visible = False
        gra = True
        nowaRunda()
    End Sub

    ''' <summary>
    ''' The class's difficulty runs to 200 and beyond in bands of 50 and 100, so each level of this
    ''' form is ten steps of it: levels 1-5 single digits, 6-10 two digits, above 8 also x and ÷.
    ''' </summary>
    Private Sub nowaRunda()
        Trening_mentalny_cwiczeni1_class.generujIloscWierszy(Panel_dzialanie, Panel_A, Panel_B, Panel_C, poziom * 10)
        For Each pan As Panel In {Panel_A, Panel_B, Panel_C}
            For Each odp As Control In pan.Controls
                AddHandler odp.Click, AddressOf Odpowiedz
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs after the class's own handler has coloured the tile green or red.
    ''' </summary>
    Private Sub Odpowiedz(sender As Object, e As EventArgs)
        If Not gra Or Timer1.Enabled Then Exit Sub
        If DirectCast(sender, Label).Name = "prawda" Then
            punkty += poziom
            poziom += 1
        Else
            Trening_mentalny_cwiczeni1_class.szanse -= 1
        End If
        Label_punkty.Text = punkty.ToString
        Label_szanse.Text = "Szanse: " & Trening_mentalny_cwiczeni1_class.szanse.ToString
        If Trening_mentalny_cwiczeni1_class.szanse <= 0 Then
            gra = False
            Wynik(punkty, CInt(NumericUpDown_poziom.Value))
            Label_koniec.Text = "Koniec gry: " & punkty.ToString & " pkt"
            Label_koniec.Visible = True
            Label_koniec.BringToFront()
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
