''' <summary>
''' Exercise 6 of the memory techniques: numbered squares are shown for a second and must then be
''' clicked in order, against the clock. The squares and the scoring are the KolejnoscElementow_cwiczenie
''' control with kolejnosc_zapamietywanie_class, which calls refresh_me after each round.
''' </summary>
Public Class kolejnosc_zapamietywanie
    Private Const tabela As String = "Techniki_pamieciowe_cwiczenie6"
    Private WithEvents cwiczenie As New KolejnoscElementow_cwiczenie
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private maski As New List(Of Control)
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    ''' <summary>
    ''' The time bar; a wrong click moves it on.
    ''' </summary>
    Public ReadOnly Property Panel8 As Panel
        Get
            Return cwiczenie.Panel8
        End Get
    End Property

    Public Sub refresh_me(slabo As Boolean)
        cwiczenie.refresh_me(slabo)
    End Sub

    Private Sub kolejnosc_zapamietywanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
        ' The description with the progress charts opens by itself on the first run.
        If daty.Count = 0 Then Me.BeginInvoke(New MethodInvoker(AddressOf pokazOpis))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        ' The result panel of the previous run is taken off the exercise before it starts again.
        For Each m As Control In maski
            cwiczenie.Controls.Remove(m)
        Next
        maski.Clear()
        cwiczenie.start(CInt(NumericUpDown1.Value))
    End Sub

    ''' <summary>
    ''' The exercise control ends a run by covering itself with its result panel (a Fill-docked
    ''' panel); the score is the one that panel shows, its class's points rounded.
    ''' </summary>
    Private Sub cwiczenie_ControlAdded(sender As Object, e As ControlEventArgs) Handles cwiczenie.ControlAdded
        If e.Control.Dock = DockStyle.Fill Then
            maski.Add(e.Control)
            Me.BeginInvoke(New MethodInvoker(AddressOf koniec))
        End If
    End Sub

    Private Sub koniec()
        PrzydzielPunkty(CInt(cwiczenie.kolejnosc_zapamietywanie_class.punkty))
    End Sub

    ''' <summary>
    ''' Shows the score of a finished run and saves it as today's result of this exercise (the
    ''' best of the day is kept, with the level it was reached at).
    ''' </summary>
    Public Sub PrzydzielPunkty(punkty As Integer)
        Label2.Text = punkty.ToString
        Label2.ForeColor = If(punkty > najwiecejPunktow, Color.LightGreen, Color.White)
        If punkty > najwiecejPunktow Then najwiecejPunktow = punkty
        Dim wynik As Integer = punkty
        Wykresy_postepu_Class.na_exicie(wynik, data_najwiekszaZBazy, tabela, CInt(NumericUpDown1.Value))
        If punkty > 0 Then data_najwiekszaZBazy = Forma_podstawowa.data
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        pokazOpis()
    End Sub

    ''' <summary>
    ''' Opens the exercise's description window over it; its "understood" button enables this
    ''' form again.
    ''' </summary>
    Private Sub pokazOpis()
        Info_kolejnosczapamietywanie.TopLevel = False
        Forma_podstawowa.Controls.Add(Info_kolejnosczapamietywanie)
        Info_kolejnosczapamietywanie.Location = New Point((Forma_podstawowa.ClientSize.Width - Info_kolejnosczapamietywanie.Width) / 2, (Forma_podstawowa.ClientSize.Height - Info_kolejnosczapamietywanie.Height) / 2)
        Info_kolejnosczapamietywanie.Show()
        Info_kolejnosczapamietywanie.BringToFront()
        Me.Enabled = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
