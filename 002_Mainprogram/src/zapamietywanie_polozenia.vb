''' <summary>
''' Row 8 of Trening_mentalny_2: remember where the squares lit up. Each round lights 2 + level
''' squares of the grid for a moment; then they are clicked back from memory. A round with every
''' square found scores the number of squares and raises the level by one; a wrong square ends
''' the round and costs one of three chances. The level is in Label10; clicking it opens
''' zapamietywanie_polozenia_wpiszPoziom. Results go to Techniki_pamieciowe_UkladyKwadratow.
''' </summary>
Public Class zapamietywanie_polozenia
    Private rand As New Random
    Private kwadraty As New List(Of Panel)
    Private zapalone As New List(Of Panel)
    Private znalezione As Integer = 0
    Private poziom As Integer
    Private punkty As Integer = 0
    Private szanse As Integer = 3
    Private klikanie As Boolean = False
    Private ReadOnly kolorTla As Color = Color.FromArgb(85, 164, 235)
    Private ReadOnly kolorZapalony As Color = Color.FromArgb(245, 209, 13)

    Public Sub New()
        InitializeComponent()
        tabela = "Techniki_pamieciowe_UkladyKwadratow"
        NumericUpDown_poziom.Visible = False
    End Sub

    Private Sub zapamietywanie_polozenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label10.Text = NumericUpDown_poziom.Value.ToString
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        zapamietywanie_polozenia_wpiszPoziom.TopLevel = False
        Me.Controls.Add(zapamietywanie_polozenia_wpiszPoziom)
        zapamietywanie_polozenia_wpiszPoziom.Location = New Point((Me.Width - zapamietywanie_polozenia_wpiszPoziom.Width) / 2, (Me.Height - zapamietywanie_polozenia_wpiszPoziom.Height) / 2)
        zapamietywanie_polozenia_wpiszPoziom.Show()
        zapamietywanie_polozenia_wpiszPoziom.BringToFront()
    End Sub

    ''' <summary>
    ''' The base passes the spinner's value; this exercise takes its level from Label10 instead.
    ''' </summary>
    Protected Overrides Sub Rozpocznij(poziomStartowy As Integer)
        poziom = CInt(Val(Label10.Text))
        If poziom < 1 Then poziom = 1
        lewel = poziom
        punkty = 0
        szanse = 3
        Label_punkty.Text = "0"
        Label_szanse.Text = "Szanse: 3"
        Label_koniec.Visible = False
        nowaRunda()
    End Sub

    ''' <summary>
    ''' The grid side grows so that the lit squares never cover more than about two fifths of it.
    ''' </summary>
    Private Sub nowaRunda()
        Timer1.Stop()
        Timer2.Stop()
        Dim ilosc As Integer = 2 + poziom
        Dim bok As Integer = Math.Max(3, CInt(Math.Ceiling(Math.Sqrt(ilosc * 2.5))))
        Dim pole As Integer = Math.Min(70, (Math.Min(Panel_plansza.Width, Panel_plansza.Height - 20) - 5) \ bok - 5)
        Panel1.Controls.Clear()
        Panel1.Size = New Size(bok * (pole + 5) + 5, bok * (pole + 5) + 5)
        Panel1.Location = New Point((Panel_plansza.Width - Panel1.Width) \ 2, (Panel_plansza.Height - Panel1.Height) \ 2)
        kwadraty.Clear()
        zapalone.Clear()
        znalezione = 0
        klikanie = False
        For y = 0 To bok - 1
            For x = 0 To bok - 1
                Dim kw As New Panel
                With kw
                    .Size = New Size(pole, pole)
                    .Location = New Point(5 + x * (pole + 5), 5 + y * (pole + 5))
                    .BackColor = kolorTla
                    .Cursor = Cursors.Hand
                End With
                AddHandler kw.Click, AddressOf kwadrat_Click
                kwadraty.Add(kw)
                Panel1.Controls.Add(kw)
            Next
        Next
        Do While zapalone.Count < ilosc
            Dim kw As Panel = kwadraty(rand.Next(0, kwadraty.Count))
            If Not zapalone.Contains(kw) Then
                zapalone.Add(kw)
                kw.BackColor = kolorZapalony
            End If
        Loop
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The lit squares go dark and the grid starts taking clicks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        For Each kw In zapalone
            kw.BackColor = kolorTla
        Next
        klikanie = True
    End Sub

    Private Sub kwadrat_Click(sender As Object, e As EventArgs)
        If Not klikanie Then Exit Sub
        Dim kw As Panel = DirectCast(sender, Panel)
        If zapalone.Contains(kw) Then
            If kw.BackColor = Color.LightGreen Then Exit Sub
            kw.BackColor = Color.LightGreen
            znalezione += 1
            If znalezione = zapalone.Count Then
                klikanie = False
                punkty += zapalone.Count
                poziom += 1
                Label10.Text = poziom.ToString
                Label_punkty.Text = punkty.ToString
                Timer2.Start()
            End If
        Else
            klikanie = False
            kw.BackColor = Color.Tomato
            For Each z In zapalone
                If z.BackColor <> Color.LightGreen Then z.BackColor = kolorZapalony
            Next
            szanse -= 1
            Label_szanse.Text = "Szanse: " & szanse.ToString
            If szanse <= 0 Then
                Wynik(punkty, lewel)
                Label_koniec.Text = "Koniec gry: " & punkty.ToString & " pkt"
                Label_koniec.Visible = True
                Label_koniec.BringToFront()
            Else
                Timer2.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A short pause on the finished round before the next grid.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        nowaRunda()
    End Sub

    Protected Overrides Function AktualnePunkty() As Integer
        Return punkty
    End Function

    Protected Overrides Sub Zakoncz()
        Timer1.Stop()
        Timer2.Stop()
    End Sub
End Class
