''' <summary>
''' Exercise 8 of the memory techniques: remember the order of a shuffled row of cards, then pick
''' them back in order. The cards and the scoring are the ZapamietywanieKart_cwiczenie control with
''' its zapamietywanie_kart_Class, which hands the score to PrzydzielPunkty; the names typed for the
''' cards (karty_* tables) are shown as hints.
''' </summary>
Public Class zapamietywanie_kart
    Private Const tabela As String = "Techniki_pamieciowe_cwiczenie8"
    Private WithEvents cwiczenie As New ZapamietywanieKart_cwiczenie
    Private Wykresy_postepu_Class As New Wykresy_postepu_Class
    Private Szybkosc_czytania_class As New Szybkosc_czytania_class
    Private daty As New List(Of Date)
    Private data_najwiekszaZBazy As Date
    Private poziommax As Integer
    Private najwiecejPunktow As Integer

    Public ReadOnly Property Karty_Serca_Nazwy As List(Of String)
        Get
            Return cwiczenie.Karty_Serca_Nazwy
        End Get
    End Property
    Public ReadOnly Property Karty_Wino_Nazwy As List(Of String)
        Get
            Return cwiczenie.Karty_Wino_Nazwy
        End Get
    End Property
    Public ReadOnly Property Karty_zyro_Nazwy As List(Of String)
        Get
            Return cwiczenie.Karty_zyro_Nazwy
        End Get
    End Property
    Public ReadOnly Property Karty_dzwonki_Nazwy As List(Of String)
        Get
            Return cwiczenie.Karty_dzwonki_Nazwy
        End Get
    End Property

    ''' <summary>
    ''' The panel holding the picked cards; the logic disables it when the run ends.
    ''' </summary>
    Public ReadOnly Property Panel5 As Panel
        Get
            Return cwiczenie.Panel5
        End Get
    End Property

    Public ReadOnly Property Timer1 As Timer
        Get
            Return cwiczenie.Timer1
        End Get
    End Property

    Public Sub zaruj()
        cwiczenie.zaruj()
    End Sub

    Private Sub zapamietywanie_kart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BringToFront()
        ' The card names are read from one row per suit, which must exist.
        For Each t As String In {"karty_serca", "karty_wino", "karty_dzwonki", "karty_zyro"}
            Szybkosc_czytania_class.Create_tydzien(t)
        Next
        Panel2.Controls.Add(cwiczenie)
        Wykresy_postepu_Class.na_loadzie(tabela, daty, data_najwiekszaZBazy, poziommax)
        If poziommax > 0 Then NumericUpDown1.Value = Math.Min(poziommax, NumericUpDown1.Maximum)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Yoink-Public_D-144_hifi.wav")
        Label2.Text = "0"
        Label2.ForeColor = Color.White
        cwiczenie.Start(CInt(NumericUpDown1.Value))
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

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Switch19-intermed-5267_hifi.wav")
        Forma_podstawowa.odblokuj()
        Me.Close()
    End Sub
End Class
